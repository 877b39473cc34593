Imports System.Web.Script.Serialization

Public Class frmcreateclient


    Private Pos As Point
    ''' <summary>
    ''' Only update mode reads this, as the record id passed to UpdateRecord.
    ''' </summary>
    Public ResourceId As Double

    ''' <summary>
    ''' Every combo is filled here, because Clients.EditRecord shows the form first and then picks
    ''' the items by their text.
    ''' </summary>
    Private Sub frmcreateclient_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim office As New Offices
            office.PopulateCombobox(cbooffices, "SELECT OFFICE")

            ' There is no client types resource. The server's client_type_name must be one of
            ' these texts, and client_type_id 1 is a person.
            Dim clienttypes As New Dictionary(Of String, Integer)
            clienttypes.Add("SELECT CLIENT TYPE", 0)
            clienttypes.Add("INDIVIDUAL", 1)
            clienttypes.Add("BUSINESS", 2)
            cboclienttypes.DisplayMember = "Key"
            cboclienttypes.ValueMember = "Value"
            cboclienttypes.DataSource = New BindingSource(clienttypes, Nothing)
            cboclienttypes.Text = "SELECT CLIENT TYPE"

            Dim classification As New ClientsClassificationTypes
            classification.PopulateCombobox(cboclassifications, "SELECT CLASSIFICATION")
            Dim country As New Countries
            country.PopulateCountryCombobox(cbocountries, "SELECT COUNTRY")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' A business is named by its business name, anyone else by first, middle and last name.
    ''' </summary>
    Private Sub cboclienttypes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboclienttypes.SelectedIndexChanged
        Dim blnbusiness As Boolean = (cboclienttypes.Text = "BUSINESS")
        txtfirstname.Enabled = Not blnbusiness
        txtmiddlename.Enabled = Not blnbusiness
        txtlastname.Enabled = Not blnbusiness
        txtbusinessname.Enabled = blnbusiness
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ' A closed dialog is only hidden, so the form is disposed once closed and the next Add or Edit
    ' starts from an empty form. Disposing it inside the dialog instead leaves the main window
    ' disabled under Mono.
    Private Sub frmcreateclient_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location = Me.Location + (Control.MousePosition - Pos)
        End If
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

            ' The first empty required field stops the save and takes focus.
            If cbooffices.Text = "" Or cbooffices.Text = "SELECT OFFICE" Then
                MsgBox("Please select an office.", MsgBoxStyle.Critical, "Validation")
                cbooffices.Focus()
                Exit Sub
            End If
            If cboclienttypes.Text = "" Or cboclienttypes.Text = "SELECT CLIENT TYPE" Then
                MsgBox("Please select a client type.", MsgBoxStyle.Critical, "Validation")
                cboclienttypes.Focus()
                Exit Sub
            End If
            If cboclassifications.Text = "" Or cboclassifications.Text = "SELECT CLASSIFICATION" Then
                MsgBox("Please select a classification.", MsgBoxStyle.Critical, "Validation")
                cboclassifications.Focus()
                Exit Sub
            End If

            If cboclienttypes.Text = "BUSINESS" Then
                If txtbusinessname.Text = "" Then
                    MsgBox("Please enter a business name.", MsgBoxStyle.Critical, "Validation")
                    txtbusinessname.Focus()
                    Exit Sub
                End If
            Else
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
                If cbogender.Text = "" Then
                    MsgBox("Please select a gender.", MsgBoxStyle.Critical, "Validation")
                    cbogender.Focus()
                    Exit Sub
                End If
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

            btnsave.Enabled = False

            Dim instance_of_new_client As New ClientData
            With instance_of_new_client
                .office_id = cbooffices.SelectedValue.ToString
                .created_on = Format(txtcreatedon.Value, "yyyy-MM-dd HH:mm:ss")
                .client_type_id = cboclienttypes.SelectedValue.ToString
                .classification_type_id = cboclassifications.SelectedValue.ToString
                .first_name = txtfirstname.Text
                .middle_name = txtmiddlename.Text
                .last_name = txtlastname.Text
                .business_name = txtbusinessname.Text
                .dob = Format(txtdob.Value, "yyyy-MM-dd")
                .national_id_no = txtidno.Text
                If cbogender.Text = "MALE" Then
                    .gender = "M"
                ElseIf cbogender.Text = "FEMALE" Then
                    .gender = "F"
                Else
                    .gender = ""
                End If
                .address_line_1 = txtaddressline1.Text
                .address_line_2 = txtaddressline2.Text
                .state = txtstate.Text
                .city = txttown.Text
                .zip = txtzip.Text
                .telephone = txttelephone.Text
                .residence = txtresidence.Text
                .email_address = txtemailaddress.Text
                .country_id = cbocountries.SelectedValue.ToString
            End With

            Dim json_serializer As New JavaScriptSerializer
            Dim final_json_object As String = json_serializer.Serialize(instance_of_new_client)
            Dim instance_of_json_request As New JSONRequest
            instance_of_json_request.ResourcePath = "clients"
            ' The mode comes from the save button's caption: "&SAVE" creates, "&UPDATE" updates.
            If btnsave.Text = "&SAVE" Then
                instance_of_json_request.CreateRecord(final_json_object)
                btnsave.Enabled = True

                MsgBox("The client # " & instance_of_json_request.JsonObj("client_id") & " was created succesfully", MsgBoxStyle.Information, "Success")
                Me.Close()
                frmmain.usrctrlclients.GetRecords()
            ElseIf btnsave.Text = "&UPDATE" Then
                instance_of_json_request.UpdateRecord(Me.ResourceId, final_json_object)
                btnsave.Enabled = True

                MsgBox("The client # " & instance_of_json_request.JsonObj("client_id") & " was updated succesfully.", MsgBoxStyle.Information, "Success")
                Me.Close()
                frmmain.usrctrlclients.GetRecords()
            End If

        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' JavaScriptSerializer uses these property names as the JSON keys, so renaming one changes
    ''' what is sent.
    ''' </summary>
    Public Class ClientData
        Public Property office_id As Integer
        Public Property created_on As String
        Public Property client_type_id As Integer
        Public Property classification_type_id As Integer
        Public Property first_name As String
        Public Property middle_name As String
        Public Property last_name As String
        Public Property business_name As String
        Public Property dob As String
        Public Property national_id_no As String
        Public Property gender As String
        Public Property address_line_1 As String
        Public Property address_line_2 As String
        Public Property state As String
        Public Property city As String
        Public Property zip As String
        Public Property telephone As String
        Public Property residence As String
        Public Property email_address As String
        Public Property country_id As Integer

    End Class

End Class
