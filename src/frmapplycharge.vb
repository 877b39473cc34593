' Attaches a charge to a client or to an account, or edits an existing attachment, and sends the
' result to a JSON service. Load fills the charge list filtered by AppliesTo and shows the date as
' blank. Choosing a charge loads its record and copies its settings into the form. Save validates
' the input and builds one of four payload classes, chosen by AppliesTo and the save button's
' caption. It then creates or updates the record under Resource and reloads the matching panel on
' the main form.
Imports System.Web.Script.Serialization

Public Class frmapplycharge
    ''' <summary>
    ''' Payload for a new account charge; JavaScriptSerializer uses these property names as the JSON
    ''' keys, and is_active carries "Y" or "N".
    ''' </summary>
    Public Class AccountChargesData
        Public Property transaction_date As String
        Public Property charge_id As Integer
        Public Property account_id As Integer
        Public Property amount_or_rate As Double
        Public Property is_active As String
    End Class
    ''' <summary>
    ''' Update payload for an account charge; it names the existing record by account_charge_id and
    ''' has no charge_id, so an update cannot change which charge is applied.
    ''' </summary>
    Public Class AccountChargesUpdateData
        Public Property transaction_date As String
        Public Property account_charge_id As Integer
        Public Property amount_or_rate As Double
        Public Property is_active As String
    End Class

    ''' <summary>
    ''' Client counterpart of AccountChargesData, keyed by client_id.
    ''' </summary>
    Public Class ClientChargesData
        Public Property transaction_date As String
        Public Property charge_id As Integer
        Public Property client_id As Integer
        Public Property amount_or_rate As Double
        Public Property is_active As String
    End Class
    ''' <summary>
    ''' Client counterpart of AccountChargesUpdateData, keyed by client_charge_id.
    ''' </summary>
    Public Class ClientChargesUpdateData
        Public Property transaction_date As String
        Public Property client_charge_id As Integer
        Public Property amount_or_rate As Double
        Public Property is_active As String
    End Class

    ''' <summary>
    ''' On create this is the client or account id; on update it is the existing charge record's id,
    ''' and it is also passed to UpdateRecord.
    ''' </summary>
    Public ResourceId As Double
    ''' <summary>
    ''' AppliesTo "CLIENTS" selects the client payloads and any other value selects the account
    ''' payloads; Resource is the service path that requests and the post-save refresh use.
    ''' </summary>
    Public Resource, AppliesTo As String
    Public EditMode As String = "CREATE"
    ''' <summary>
    ''' Screen position of the mouse at the last title-bar move, used to drag the borderless form.
    ''' </summary>
    Dim Pos As Point
    Private Sub frmapplycharge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim charge As New Charges
            Dim Parameters As String = ""
            ' The encoded applies_to query limits the listed charges to those for this target.
            Parameters = Parameters + "applies_to=" + urlencode(AppliesTo)
            charge.PopulateCombobox(cbocharges, "SELECT CHARGE", Parameters)

            txtdate.Value = Now
            ' A single-space format shows the picker as empty; btnsave_Click treats this exact
            ' format as "no date chosen", so the two must stay in step.
            txtdate.CustomFormat = " "
            txtdate.Format = DateTimePickerFormat.Custom

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        ' CloseUp is handled too because picking the date already held raises no ValueChanged, and
        ' the visible format must still be set.
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub


    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub bntclose_Click(sender As Object, e As EventArgs) Handles bntclose.Click
        Me.Close()
    End Sub

    Private Sub cbocharges_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbocharges.SelectedIndexChanged
        Try
            ' Skips the placeholder and the empty text seen while the list is being filled.
            If cbocharges.Text <> "SELECT CHARGE" And cbocharges.Text <> "" Then
                Dim charge As New Charges
                ' GetRecord fills charge.JsonObj, whose fields are read by key below.
                charge.GetRecord(cbocharges.SelectedValue.ToString)

                Dim obj As Object = charge.JsonObj

                txtfrequency.Text = obj("frequency")
                txtgraceperiod.Text = obj("grace_period")
                txtmincharge.Text = obj("min_charge")
                txtmaxcharge.Text = obj("max_charge")
                txtchargetime.Text = obj("time_of_charge")
                txtcalculationmethod.Text = obj("calculation_method")
                txtratebasis.Text = obj("rate_basis")
                ' The charge's default amount is shown but can be edited; new attachments are
                ' forced ACTIVE and the status box is locked.
                txtamountorrate.Text = CDbl(obj("amount_or_rate"))
                cboactive.Text = "ACTIVE"
                cboactive.Enabled = False

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try

            If txtdate.CustomFormat = " " Then
                MsgBox("Please select a date.", MsgBoxStyle.Critical, "Validation")
                txtdate.Focus()
                Exit Sub
            End If

            If cbocharges.Text = "" Or cbocharges.Text = "SELECT CHARGE" Then
                MsgBox("Please select a charge.", MsgBoxStyle.Critical, "Validation")
                cbocharges.Focus()
                Exit Sub
            End If

            If txtamountorrate.Text = "" Or Not IsNumeric(txtamountorrate.Text) Then
                MsgBox("Please enter the correct Amount/Rate.", MsgBoxStyle.Critical, "Validation")
                txtamountorrate.Focus()
                Exit Sub
            Else
                ' IsNumeric has passed, so the string is compared as a number: "0.00" and "-5" are
                ' both rejected.
                If txtamountorrate.Text <= 0 Then
                    MsgBox("Please enter the correct Amount/Rate.", MsgBoxStyle.Critical, "Validation")
                    txtamountorrate.Focus()
                    Exit Sub
                End If
            End If

            Dim charge As Object
            ' The caption "&SAVE" means create and anything else builds an update payload; with
            ' AppliesTo "CLIENTS" and "&SAVE" this gives ClientChargesData.
            If AppliesTo = "CLIENTS" Then
                If btnsave.Text = "&SAVE" Then
                    charge = New ClientChargesData
                    charge.client_id = ResourceId
                    charge.transaction_date = Format(txtdate.Value, "yyyy-MM-dd")
                    charge.charge_id = cbocharges.SelectedValue.ToString
                Else
                    charge = New ClientChargesUpdateData
                    charge.client_charge_id = ResourceId
                    charge.transaction_date = Format(txtdate.Value, "yyyy-MM-dd")
                End If
            ElseIf btnsave.Text = "&SAVE" Then
                charge = New AccountChargesData
                charge.account_id = ResourceId
                charge.transaction_date = Format(txtdate.Value, "yyyy-MM-dd")
                charge.charge_id = cbocharges.SelectedValue.ToString
            Else
                ' On update, ResourceId is taken as the account charge id.
                charge = New AccountChargesUpdateData
                charge.account_charge_id = ResourceId
                charge.transaction_date = Format(txtdate.Value, "yyyy-MM-dd")
            End If

            ' Late-bound assignment, so the text is converted to the Double property.
            charge.amount_or_rate = txtamountorrate.Text

            If cboactive.Text = "ACTIVE" Then charge.is_active = "Y" Else charge.is_active = "N"

            Dim DataJSON As String
            Dim data As String = ""
            Dim js As New JavaScriptSerializer()
            DataJSON = js.Serialize(charge)

            Dim JSONReq As New JSONRequest
            JSONReq.ResourcePath = Resource

            ' A caption that is neither "&SAVE" nor "&UPDATE" sends no request but still reaches
            ' the refresh below.
            If btnsave.Text = "&SAVE" Then
                JSONReq.CreateRecord(DataJSON)
                btnsave.Enabled = True
                MsgBox("The charge was created succesfully.", MsgBoxStyle.Information, "Success")
                Me.Close()
            ElseIf btnsave.Text = "&UPDATE" Then
                JSONReq.UpdateRecord(ResourceId, DataJSON)
                MsgBox("The charge was updated succesfully.", MsgBoxStyle.Information, "Success")
                Me.Close()
            End If

            ' Runs after Me.Close; Resource picks the main-form panel to reload, and an
            ' unrecognised value reloads none.
            If Resource = "clients_charges" Then
                frmmain.usrctrlclientaccount.LoadAccounts()
                frmmain.usrctrlclientaccount.ShowCharges()
            ElseIf Resource = "savings_accounts_charges" Then
                frmmain.usrctrlsavingsaccount.ShowAccount()
                frmmain.usrctrlsavingsaccount.ShowCharges()
            ElseIf Resource = "shares_accounts_charges" Then
                frmmain.usrctrlsharesaccount.ShowAccount()
                frmmain.usrctrlsharesaccount.ShowCharges()
            ElseIf Resource = "loans_accounts_charges" Then
                frmmain.usrctrlloanaccount.ShowAccount()
                frmmain.usrctrlloanaccount.ShowCharges()
            End If
        Catch ex As Exception
            ' Re-enables saving so the user can retry after a failed request.
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        ' Moves the form by the mouse's change since the last event; Pos is updated on every move,
        ' so dragging starts from the latest hover position.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then Me.Location += (Control.MousePosition - Pos)
        Pos = Control.MousePosition
    End Sub

End Class
