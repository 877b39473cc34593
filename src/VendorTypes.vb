' Loads vendor types from the "vendor_types" resource through JSONRequest and binds them to a
' combo box as name-to-id pairs. The caller's default text comes first and maps to id 0.
Imports System.Web.Script.Serialization

Public Class VendorTypes
    Public Sub New()

    End Sub
    Public Sub PopulateCombobox(cbox As ComboBox, strdefaultvalue As String)
        Try
            Dim objReq As New JSONRequest With {.ResourcePath = "vendor_types"}
            objReq.GetRecords("")
            Dim arrList As Array = objReq.JsonArray
            Dim items As New Dictionary(Of String, Integer)()

            ' A type name equal to the default, or a repeated name, makes Dictionary.Add throw and
            ' ends the load.
            items.Add(strdefaultvalue, 0)
            For Each item In arrList
                items.Add(item("vendor_type_name"), item("vendor_type_id"))
            Next
            With cbox
                .DisplayMember = "Key"
                .ValueMember = "Value"
                .DataSource = New BindingSource(items, Nothing)
                .Text = strdefaultvalue
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
