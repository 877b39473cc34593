''' <summary>
''' Holds public company detail fields, but EditRecord leaves them unset: it fetches the
''' company_details record through JSONRequest and copies each value from JsonObj straight into
''' frmcompanydetails.
''' </summary>
Public Class CompanyDetails
    Public company_name As String
    Public address_line_1 As String
    Public address_line_2 As String
    Public state As String
    Public city As String
    Public zip As String
    Public telephone As String
    Public country_name As String
    Public Sub EditRecord()
        Try
            Dim ObjJSONRequest As New JSONRequest
            Const JSON_RESOURCE As String = "company_details"
            ObjJSONRequest.ResourcePath = JSON_RESOURCE
            ' This always loads record 1, the single company details row.
            ObjJSONRequest.GetRecord(1)
            With frmcompanydetails
                ' The form opens before its fields are filled from the fetched record.
                .Show()
                .txtcompanyname.Text = ObjJSONRequest.JsonObj.item("company_name")
                .txtaddressline1.Text = ObjJSONRequest.JsonObj.item("address_line_1")
                .txtaddressline2.Text = ObjJSONRequest.JsonObj.item("address_line_2")
                .txtstate.Text = ObjJSONRequest.JsonObj.item("state")
                ' JSON keys and form controls don't share names, so city fills txttown and zip
                ' fills txtpostcode.
                .txttown.Text = ObjJSONRequest.JsonObj.item("city")
                .txtpostcode.Text = ObjJSONRequest.JsonObj.item("zip")
                .txtphone.Text = ObjJSONRequest.JsonObj.item("telephone")
                ' email_address is read from the record although the class has no matching field.
                .txtemailaddress.Text = ObjJSONRequest.JsonObj.item("email_address")
                ' The country is set through the combo box's Text, not by selecting an item.
                .cbocountries.Text = ObjJSONRequest.JsonObj.item("country_name")
            End With
        Catch ex As Exception
            ' Callers get a new Exception carrying only the message, without the original type or
            ' stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
