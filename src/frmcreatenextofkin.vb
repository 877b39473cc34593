' A dialog that collects a next-of-kin record for a client, validates the required fields,
' serializes them to JSON and sends them to the "next_of_kins" resource as either a create or an
' update. The caller sets ClientId, and also ResourceId for an update, before showing the form.
' Load fills the country and relationship combo boxes with placeholder entries, which the save
' handler then rejects. The save button's caption picks CreateRecord or UpdateRecord; on success
' the form closes and tells the main form's client account control to reload its next of kin list.
Imports System.Web.Script.Serialization

Public Class frmcreatenextofkin


    ''' <summary>
    ''' Screen mouse position from the previous MouseMove; the drag offset is the current position
    ''' minus this one. For example, a previous position of (100,50) and a current one of (110,55)
    ''' move the form by (10,5).
    ''' </summary>
    Private Pos As Point
    ''' <summary>
    ''' Record id passed to UpdateRecord; it is read only on the update path.
    ''' </summary>
    Public ResourceId As Integer
    ''' <summary>
    ''' Copied into client_id of the payload, so it links the next of kin to its client.
    ''' </summary>
    Public ClientId As Integer

    Private Sub frmcreateclient_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim country As New Countries
        ' The placeholder text passed here is matched exactly by the country check in
        ' btnsave_Click.
        country.PopulateCountryCombobox(cbocountries, "SELECT COUNTRY")
        Dim relationship As New NextOfKinRelationshipTypes
        relationship.PopulateCombobox(cborelationships, "SELECT RELATIONSHIP")
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location = Me.Location + (Control.MousePosition - Pos)
        End If
        ' Pos is refreshed on every move, even with no button pressed, so the first drag step
        ' measures from the latest position and the form does not jump.
        Pos = Control.MousePosition
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location = Me.Location + (Control.MousePosition - Pos)
        End If
        Pos = Control.MousePosition
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try

            If txtfirstname.Text = "" Then
                MsgBox("Please enter a firstname.", MsgBoxStyle.Critical, "Validation")
                txtfirstname.Focus()
                Exit Sub
            End If
            If txtlastname.Text = "" Then
                MsgBox("Please enter a lastname.", MsgBoxStyle.Critical, "Validation")
                txtlastname.Focus()
                Exit Sub
            End If
            If txtidno.Text = "" Then
                MsgBox("Please enter id no.", MsgBoxStyle.Critical, "Validation")
                txtidno.Focus()
                Exit Sub
            End If
            If txtaddressline1.Text = "" Then
                MsgBox("Please enter address line 1.", MsgBoxStyle.Critical, "Validation")
                txtaddressline1.Focus()
                Exit Sub
            End If
            If txtstate.Text = "" Then
                MsgBox("Please enter a state/county.", MsgBoxStyle.Critical, "Validation")
                txtstate.Focus()
                Exit Sub
            End If
            If txttown.Text = "" Then
                MsgBox("Please enter a city/town.", MsgBoxStyle.Critical, "Validation")
                txttown.Focus()
                Exit Sub

            End If

            If txttelephone.Text = "" Then
                MsgBox("Please enter a telephone.", MsgBoxStyle.Critical, "Validation")
                txttelephone.Focus()
                Exit Sub
            End If

            If txtresidence.Text = "" Then
                MsgBox("Please enter a residence", MsgBoxStyle.Critical, "Validation")
                txtresidence.Focus()
                Exit Sub

            End If

            If cbocountries.Text = "" Or cbocountries.Text = "SELECT COUNTRY" Then
                MsgBox("Please select a country", MsgBoxStyle.Critical, "Validation")
                cbocountries.Focus()
                Exit Sub
            End If

            ' "SELECT RELATIONSHIP" must match the placeholder passed to PopulateCombobox in Load.
            If cborelationships.Text = "" Or cborelationships.Text = "SELECT RELATIONSHIP" Then
                MsgBox("Please select a relationship", MsgBoxStyle.Critical, "Validation")
                cborelationships.Focus()
                Exit Sub
            End If

            Dim instance_of_new_client As New ClientData
            With instance_of_new_client
                .client_id = Me.ClientId
                ' Formatted as a 24-hour string, so 2:05 pm is sent as 14:05:00.
                .created_on = Format(txtcreatedon.Value, "yyyy-MM-dd HH:mm:ss")
                .first_name = txtfirstname.Text
                .middle_name = txtmiddlename.Text
                .last_name = txtlastname.Text
                ' The selected value's string is converted into the Integer property; a value that
                ' isn't numeric raises an exception, which the Catch block reports.
                .relationship_type_id = cborelationships.SelectedValue.ToString
                .custom_relationship_type_name = txtcustomrelationship.Text
                .national_id_no = txtidno.Text
                .address_line_1 = txtaddressline1.Text
                .address_Line_2 = txtaddressline2.Text
                .state = txtstate.Text
                .city = txttown.Text
                .zip = txtzip.Text
                .telephone = txttelephone.Text
                .residence = txtresidence.Text
                .email_address = txtemailaddress.Text
                .country_id = cbocountries.SelectedValue.ToString


            End With

            Dim json_serializer As New JavaScriptSerializer
            ' The serializer uses the public property names as JSON keys, so ClientData's names,
            ' including the casing of address_Line_2, are the field names sent.
            Dim final_json_object As String = json_serializer.Serialize(instance_of_new_client)
            Dim instance_of_json_request As New JSONRequest
            instance_of_json_request.ResourcePath = "next_of_kins"
            ' The comparison includes the & access-key marker; any other caption makes Save do
            ' nothing.
            If btnsave.Text = "&SAVE" Then
                instance_of_json_request.CreateRecord(final_json_object)
                btnsave.Enabled = True

                MsgBox("The next of kin # " & instance_of_json_request.JsonObj("next_of_kin_id") & " was created succesfully", MsgBoxStyle.Information, "Success")
                Me.Close()
                ' This still runs after Close, because closing does not end the handler, so the
                ' list refresh happens once the dialog is dismissed.
                frmmain.usrctrlclientaccount.GetNextofKins()
            ElseIf btnsave.Text = "&UPDATE" Then

                instance_of_json_request.UpdateRecord(Me.ResourceId, final_json_object)
                MsgBox("The next of kin # " & instance_of_json_request.JsonObj("next_of_kin_id") & " was updated succesfully.", MsgBoxStyle.Information, "Success")
                Me.Close()
                frmmain.usrctrlclientaccount.GetNextofKins()
            End If

        Catch ex As Exception
            ' The form stays open after an error, so the user can correct the input and save
            ' again.
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Request body shape: each property becomes a JSON field, and the Integer ids are serialized
    ''' as numbers rather than strings.
    ''' </summary>
    Public Class ClientData
        Public Property client_id As Integer
        Public Property created_on As String
        Public Property first_name As String
        Public Property middle_name As String
        Public Property last_name As String
        Public Property relationship_type_id As Integer
        Public Property custom_relationship_type_name As String
        Public Property national_id_no As String
        Public Property address_line_1 As String
        Public Property address_Line_2 As String
        Public Property state As String
        Public Property city As String
        Public Property zip As String
        Public Property telephone As String
        Public Property residence As String
        Public Property email_address As String
        Public Property country_id As Integer

    End Class

End Class
