''' <summary>
''' Fills a ComboBox from the next_of_kin_relationship_types resource, showing relationship names
''' and using their ids as values, with the caller's default text mapped to 0 at the top. A repeated
''' name, or one equal to the default, makes Dictionary.Add throw, and that error is rethrown with
''' its message.
''' </summary>
Public Class NextOfKinRelationshipTypes
    Public Sub PopulateCombobox(ByVal cbox As ComboBox, ByVal strdefaultvalue As String)

        Try
            Dim relationships As Array

            Dim http As New JSONRequest
            http.ResourcePath = "next_of_kin_relationship_types"
            http.GetRecords("")
            relationships = http.JsonArray

            Dim datasource As New Dictionary(Of String, Integer)
            datasource.Add(strdefaultvalue, 0)

            For Each item In relationships
                datasource.Add(item("relationship_type_name"), item("relationship_type_id"))
            Next

            With cbox
                .DisplayMember = "Key"
                .ValueMember = "Value"
                .DataSource = New BindingSource(datasource, Nothing)
                .Text = strdefaultvalue
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

End Class
