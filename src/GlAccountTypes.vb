''' <summary>
''' Loads the GL account types from the gl_account_types resource and binds them to a combo box as
''' name-to-id pairs, led by the default text mapped to id 0.
''' </summary>
Public Class GlAccountTypes

    Public Sub PopulateCombobox(ByVal cbox As ComboBox, ByVal strdefaultvalue As String)

        Try

            Dim re As JSONRequest
            re = New JSONRequest()
            re.ResourcePath = "gl_account_types"
            re.GetRecords("")
            Dim records = re.JsonArray

            ' Return
            Dim items As New Dictionary(Of String, Integer)()
            items.Add(strdefaultvalue, 0)
            For Each jsobj In records
                ' A name that repeats, or that equals the default text, makes Add throw.
                items.Add(jsobj("gl_account_type_name"), jsobj("gl_account_type_id"))
            Next

            cbox.DisplayMember = "Key"
            cbox.ValueMember = "Value"
            cbox.DataSource = New BindingSource(items, Nothing)
            cbox.Text = strdefaultvalue

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
