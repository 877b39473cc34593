' Edits the company's contact details. On load it fills the country list and calls
' CompanyDetails.EditRecord. On save it checks the required fields in a fixed order, then copies
' the values into a MyCompanyData object. That object is serialized to JSON and sent as an update
' through JSONRequest under the "company_details" path. Dragging the title bar moves the
' borderless window.
Imports System.ComponentModel
Imports System.Web.Script.Serialization

Public Class frmcompanydetails
    ''' <summary>
    ''' Every save updates this fixed record id.
    ''' </summary>
    Dim ResourceId As Double = 1
    ''' <summary>
    ''' Last screen position of the mouse, shared by both title-bar handlers so a drag can be
    ''' computed as a difference.
    ''' </summary>
    Dim pos As Point

    Private Sub frmcompanydetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim home As New Countries
            ' The placeholder text passed here is the same text the save validation rejects as "no
            ' country chosen".
            home.PopulateCountryCombobox(cbocountries, "SELECT COUNTRY")
            Dim custrec As New CompanyDetails
            custrec.EditRecord()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            If txtcompanyname.Text = "" Then
                MsgBox("Please enter the correct office name.", vbCritical, "Validation")
                txtcompanyname.Focus()
            ElseIf txtaddressline1.Text = "" Then
                MsgBox("Please select the correct address.", vbCritical, "Validation")
                txtaddressline1.Focus()
                txtaddressline1.Focus()
            ElseIf txtstate.Text = "" Then
                MsgBox("Please select the correct county/state.", vbCritical, "Validation")
                txtstate.Focus()
            ElseIf txttown.Text = "" Then
                MsgBox("Please enter the correct town.", vbCritical, "Validation")
                txttown.Focus()
            ElseIf txtpostcode.Text = "" Then
                MsgBox("Please enter the correct post or zip code.", vbCritical, "Validation")
                txtpostcode.Focus()
            ElseIf txtphone.Text = "" Then
                MsgBox("Please enter the correct phone.", vbCritical, "Validation")
                txtphone.Focus()
            ElseIf txtemailaddress.Text = "" Then
                MsgBox("Please enter the correct email address.", vbCritical, "Validation")
                txtemailaddress.Focus()
            ElseIf cbocountries.Text = "" Or cbocountries.Text = "SELECT COUNTRY" Then
                MsgBox("Please select the correct country.", vbCritical, "Validation")
                cbocountries.Focus()
            Else
                ' Save stays disabled from here on. Only the Catch re-enables it, so a failed
                ' update can be retried.
                btnsave.Enabled = False

                Dim record As New MyCompanyData
                record.company_name = txtcompanyname.Text
                record.address_line_1 = txtaddressline1.Text
                record.address_line_2 = txtaddressline2.Text
                record.state = txtstate.Text
                record.city = txttown.Text
                record.zip = txtpostcode.Text
                record.telephone = txtphone.Text
                record.email_address = txtemailaddress.Text
                ' The text is converted implicitly to the Integer property. A non-numeric or
                ' missing value throws, and the Catch below reports it.
                record.country_id = cbocountries.SelectedValue.ToString

                Dim serializer As New JavaScriptSerializer
                ' Property names become the JSON keys verbatim, for example
                ' {"company_name":"..."}. Renaming a property therefore changes the payload.
                Dim json As String = serializer.Serialize(record)

                Dim customeredit As New JSONRequest
                customeredit.ResourcePath = "company_details"
                customeredit.UpdateRecord(ResourceId, json)

                ' Reached only if UpdateRecord returned without throwing.
                MsgBox("The company details have been updated succesfully.", vbInformation, "Success")

                Me.Close()
            End If
        Catch ex As Exception
            btnsave.Enabled = True

            MsgBox(ex.Message, vbCritical, "Error")

        End Try
    End Sub
    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Moves the form by the mouse's movement since the last event. For example, pos
            ' (100,100) and a mouse at (105,98) shift the form by (5,-2).
            Me.Location += MousePosition - pos
        End If
        ' Updated on every move, pressed or not, so a drag starts from the last hover point rather
        ' than jumping.
        pos = MousePosition
    End Sub

    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += MousePosition - pos
        End If
        pos = MousePosition
    End Sub
    Private Sub frmcompanydetails_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Plain data holder whose properties mirror the JSON body sent on save.
    ''' </summary>
    Public Class MyCompanyData
        Public Property company_name As String
        Public Property address_line_1 As String
        Public Property address_line_2 As String
        Public Property state As String
        Public Property city As String
        Public Property zip As String
        Public Property telephone As String
        Public Property email_address As String
        Public Property country_id As Integer
    End Class

End Class
