' Gathers the settings of a charge through a chain of dependent comboboxes, validates them,
' serializes them to JSON and sends them to the "charges" resource as a create or an update.
' Choosing "applies to" refills the charge type list, and each later choice refills the next list:
' frequency, then time of charge, then calculation method, then rate basis. Each refill resets the
' next list to "--NOT SELECTED--" so it has to be chosen again. The save button's caption picks
' create or update, and ResourceId names the record to update. After a successful call the form
' closes and the main form's charges control reloads its records.
Imports System.Web.Script.Serialization

Public Class frmcreatecharge
    ''' <summary>
    ''' Read only in the update branch, where it is passed to UpdateRecord as the record id; nothing
    ''' in this class assigns it, so it must be set before an update is saved.
    ''' </summary>
    Public ResourceId As Double
    ''' <summary>
    ''' Last cursor position in screen coordinates, shared by both title-bar mouse-move handlers so
    ''' that each drag step is measured from the previous move event.
    ''' </summary>
    Private Pos As Point


    Private Sub frmcreatecharge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Do some initializations
        'The comboboxes too must be re - initialized once the form is reloaded 
        cboappliesto.Text = "--NOT SELECTED--"
        cbochargetype.Text = "--NOT SELECTED--"
        cboappliesto.Text = "--NOT SELECTED--"
        cbotimeofcharge.Text = "--NOT SELECTED--"
        cboratebasis.Text = "--NOT SELECTED--"
        cboactive.Text = "--NOT SELECTED--"

        'Get the GL accounts. 
        Dim objGLAccounts As New GlAccounts
        ' The GL account list is filled with its own "SELECT ACCOUNT" prompt; at save time an
        ' entry whose SelectedValue is "0" is refused as a header account.
        objGLAccounts.PopulateCombobox(cboglaccount, "", "SELECT ACCOUNT")
        cboglaccount.Text = "SELECT ACCOUNT"

        'Get the currencies
        Dim objCurrencies As New Currencies
        ' "SELECT CURRENCY" is the exact prompt text that the currency check in btnsave_Click
        ' refuses.
        objCurrencies.PopulateCombobox(cbocurrencies, "SELECT CURRENCY")
        cbocurrencies.Text = "SELECT CURRENCY"
    End Sub

    Private Sub bntclose_Click(sender As Object, e As EventArgs) Handles bntclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' While the left button is held, the form moves by the cursor's movement since the last event,
    ''' e.g. Pos (100,200) and cursor (110,195) move the form by (10,-5); Pos is updated on every
    ''' move, even with no button down, so a drag starts from the current position rather than an
    ''' old one.
    ''' </summary>
    Private Sub pnltitltlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitltlebar.MouseMove
        If e.Button = MouseButtons.Left Then
            Me.Location += MousePosition - Pos
        End If
        Pos = MousePosition
    End Sub


    ''' <summary>
    ''' Same drag logic for the title label, so dragging works over the caption text too; it shares
    ''' Pos with the panel handler.
    ''' </summary>
    Private Sub lblformtitle_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = MouseButtons.Left Then
            Me.Location += MousePosition - Pos
        End If
        Pos = MousePosition
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


    Private Sub btncancel_Click_1(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fields are checked in a fixed order and the first failure shows a message, focuses that
    ''' control and stops; the request is built only when every check passes. Any exception from
    ''' conversion or the request lands in the Catch, and the form stays open.
    ''' </summary>
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try

            'Validate the entries
            If (cboappliesto.Text = "" Or cboappliesto.Text = "--NOT SELECTED--") Then
                MsgBox("Please select the correct Category for the charge.", vbCritical + vbOKOnly, "Validation")
                cboappliesto.Focus()
            ElseIf (cbochargetype.Text = "" Or cbochargetype.Text = "--NOT SELECTED--") Then
                MsgBox("Please select the correct Charge Type.", vbCritical + vbOKOnly, "Validation")
                cbochargetype.Focus()
            ElseIf txtchargename.Text = "" Then
                MsgBox("Please enter the name of the Charge.", vbCritical + vbOKOnly, "Validation")
                txtchargename.Focus()
            ElseIf (cbofrequency.Text = "" Or cbofrequency.Text = "--NOT SELECTED--") Then
                MsgBox("Please select the right frequency.", vbCritical + vbOKOnly, "Validation")
                cbofrequency.Focus()
            ElseIf (cbotimeofcharge.Text = "" Or cbotimeofcharge.Text = "--NOT SELECTED--") Then
                MsgBox("Please select the correct Time of Charge.", vbCritical + vbOKOnly, "Validation")
                cbotimeofcharge.Focus()
            ElseIf (txtmincharge.Text = "" Or IsNumeric(txtmincharge.Text) = False) Then
                MsgBox("Please enter a numeric value for Minimum Penalty.", vbCritical + vbOKOnly, "Validation")
                txtmincharge.Focus()
            ElseIf (txtmaxcharge.Text = "" Or IsNumeric(txtmaxcharge.Text) = False) Then
                MsgBox("Please enter a numeric value for Maximum Penalty.", vbCritical + vbOKOnly, "Validation")
                txtmaxcharge.Focus()
            ElseIf (cbocalculationmethod.Text = "" Or cbocalculationmethod.Text = "--NOT SELECTED--") Then
                MsgBox("Please select the correct Calculation Method.", vbCritical + vbOKOnly, "Validation")
                cbocalculationmethod.Focus()
            ElseIf (txtamountorrate.Text = "" Or IsNumeric(txtamountorrate.Text) = False) Then
                MsgBox("Please enter the correct Amount/Rate.", vbCritical + vbOKOnly, "Validation")
                txtamountorrate.Focus()
            ElseIf (txtgraceperiod.Text = "" Or IsNumeric(txtgraceperiod.Text) = False) Then
                MsgBox("Please enter a grace period for the charge.", vbCritical + vbOKOnly, "Validation")
                txtgraceperiod.Focus()
            ElseIf ((cboratebasis.Text = "" Or cboratebasis.Text = "--NOT SELECTED--") And cbocalculationmethod.Text = "PERCENTAGE") Then
                MsgBox("Please select the correct Rate Basis of the charge.", vbCritical + vbOKOnly, "Validation")
                cboratebasis.Focus()
            ElseIf (cboactive.Text = "" Or cboactive.Text = "--NOT SELECTED--") Then
                MsgBox("Please select the correct status of the Charge.", vbCritical + vbOKOnly, "Validation.")
                cboactive.Focus()
            ElseIf (cboglaccount.Text = "" Or cboglaccount.Text = "--NOT SELECTED--") Then
                MsgBox("Please select an account.", vbCritical + vbOKOnly, "Validation.")
                cboglaccount.Focus()
            ElseIf (cboglaccount.SelectedValue.ToString = "0") Then
                MsgBox("You can not use a header account.", vbCritical + vbOKOnly, "Validation.")
                cboglaccount.Focus()
            ElseIf (cbocurrencies.Text = "" Or cbocurrencies.Text = "SELECT CURRENCY" Or cbocurrencies.SelectedValue Is Nothing) Then
                MsgBox("Please select a currency.", vbCritical + vbOKOnly, "Validation.")
                cbocurrencies.Focus()
            Else
                'Create a new class to hold the charge details
                Dim objChargeData As New MyChargeData
                ' Text boxes are assigned straight to Double and Integer properties, so VB
                ' converts the text implicitly; text that cannot be converted raises an exception
                ' that the Catch reports.
                objChargeData.applies_to = cboappliesto.Text
                objChargeData.charge_name = txtchargename.Text
                objChargeData.charge_type = cbochargetype.Text
                objChargeData.frequency = cbofrequency.Text
                ' grace_period is an Integer, so a fractional entry that passed IsNumeric is
                ' rounded to even, e.g. "2.5" becomes 2 and "3.5" becomes 4.
                objChargeData.grace_period = txtgraceperiod.Text
                objChargeData.max_charge = txtmaxcharge.Text
                objChargeData.min_charge = txtmincharge.Text
                objChargeData.time_of_charge = cbotimeofcharge.Text
                objChargeData.calculation_method = cbocalculationmethod.Text
                objChargeData.amount_or_rate = txtamountorrate.Text
                objChargeData.rate_basis = cboratebasis.Text
                ' Only the exact text "ACTIVE" sends "Y"; every other status sends "N".
                If (cboactive.Text = "ACTIVE") Then
                    objChargeData.is_active = "Y"
                Else
                    objChargeData.is_active = "N"
                End If
                ' SelectedValue strings convert on assignment, to Double for the GL account and to
                ' Integer for the currency.
                objChargeData.gl_account_id = cboglaccount.SelectedValue.ToString
                objChargeData.currency_id = cbocurrencies.SelectedValue.ToString

                'Convert the class to JSON
                Dim objJavaScriptSerializer As New JavaScriptSerializer
                ' JavaScriptSerializer writes each public property under its own name, so the
                ' snake_case property names become the JSON field names.
                Dim strJSONData As String = objJavaScriptSerializer.Serialize(objChargeData)

                'Call the create records method from our JSONRequest class

                Dim objMyRequest As New JSONRequest
                'Create a new charge
                objMyRequest.ResourcePath = "charges"
                ' The mode comes from the button caption, including the "&" mnemonic marker, so
                ' the comparison must match exactly; any other caption sends nothing and leaves
                ' the form open.
                If (btnsave.Text = "&SAVE") Then
                    objMyRequest.CreateRecord(strJSONData)
                    btnsave.Enabled = True
                    ' The charge number shown is read from the request object's JsonObj after the
                    ' call returns.
                    MsgBox("The charge # " & objMyRequest.JsonObj("charge_id") & " was created succesfully", vbInformation + vbOKOnly, "Success")
                    Me.Close()
                    ' Me.Close does not end this handler, so the charges list is still refreshed
                    ' through frmmain's default instance after the form closes.
                    frmmain.usrctrlcharges.GetRecords()
                ElseIf (btnsave.Text = "&UPDATE") Then
                    'Call the update method
                    objMyRequest.UpdateRecord(ResourceId, strJSONData)
                    MsgBox("The charge # " & objMyRequest.JsonObj("charge_id") & " was updated succesfully.", vbInformation + vbOKOnly, "Success")
                    Me.Close()
                    frmmain.usrctrlcharges.GetRecords()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Frequency choices depend on both applies-to and charge type: a penalty gets ONE TIME for
    ''' CLIENTS or SAVINGS and ONE TIME plus RECURRING for LOANS; any other type gets both for
    ''' CLIENTS, SAVINGS or LOANS and only ONE TIME for SHARES.
    ''' </summary>
    Private Sub cbochargetype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbochargetype.SelectedIndexChanged
        Try
            cbofrequency.Items.Clear()
            cbofrequency.Items.Add("--NOT SELECTED--")
            If (cbochargetype.Text = "PENALTY") Then
                'Populate the frequency only if the charge is a penalty
                If (cboappliesto.Text = "CLIENTS" Or cboappliesto.Text = "SAVINGS") Then
                    cbofrequency.Items.Add("ONE TIME")
                End If
                If (cboappliesto.Text = "LOANS") Then
                    cbofrequency.Items.Add("ONE TIME")
                    cbofrequency.Items.Add("RECURRING")
                End If
            Else
                If (cboappliesto.Text = "CLIENTS" Or cboappliesto.Text = "SAVINGS" Or cboappliesto.Text = "LOANS") Then
                    cbofrequency.Items.Add("ONE TIME")
                    cbofrequency.Items.Add("RECURRING")
                End If
                If (cboappliesto.Text = "SHARES") Then
                    cbofrequency.Items.Add("ONE TIME")
                End If
            End If

            cbofrequency.Text = "--NOT SELECTED--"
            ' Grace period can be edited only for loan penalties; it is set to 0 in both cases so
            ' a value left from an earlier choice is not sent, and the numeric check at save still
            ' passes.
            If (cboappliesto.Text = "LOANS" And cbochargetype.Text = "PENALTY") Then
                txtgraceperiod.Enabled = True
                txtgraceperiod.Text = 0
            Else
                txtgraceperiod.Enabled = False
                txtgraceperiod.Text = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub cboappliesto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboappliesto.SelectedIndexChanged
        Try
            cbochargetype.Items.Clear()
            ' SHARES offers only FEE, while every other category also offers PENALTY; resetting to
            ' the placeholder forces the type to be chosen again after the category changes.
            If (cboappliesto.Text = "SHARES") Then
                cbochargetype.Items.Add("--NOT SELECTED--")
                cbochargetype.Items.Add("FEE")
            Else
                cbochargetype.Items.Add("--NOT SELECTED--")
                cbochargetype.Items.Add("FEE")
                cbochargetype.Items.Add("PENALTY")
            End If

            cbochargetype.Text = "--NOT SELECTED--"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Time-of-charge choices depend on frequency, category and type, e.g. SAVINGS + FEE + ONE TIME
    ''' gives MANUAL, WITHDRAWAL and TRANSFER, and LOANS + PENALTY + RECURRING gives DAILY, WEEKLY,
    ''' BI-WEEKLY and MONTHLY.
    ''' </summary>
    Private Sub cbofrequency_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbofrequency.SelectedIndexChanged
        Try
            cbotimeofcharge.Items.Clear()
            cbotimeofcharge.Items.Add("--NOT SELECTED--")
            If (cbofrequency.Text = "ONE TIME") Then
                If (cboappliesto.Text = "CLIENTS") Then
                    cbotimeofcharge.Items.Add("MANUAL")
                End If
                If (cboappliesto.Text = "SHARES") Then
                    cbotimeofcharge.Items.Add("PURCHASE")
                    cbotimeofcharge.Items.Add("REDEMPTION")
                End If
                If (cboappliesto.Text = "SAVINGS" And cbochargetype.Text = "FEE") Then
                    cbotimeofcharge.Items.Add("MANUAL")
                    cbotimeofcharge.Items.Add("WITHDRAWAL")
                    cbotimeofcharge.Items.Add("TRANSFER")
                End If
                'SAVINGS PENALTY CAN ONLY BE A ONE TIME AMOUNT SPECIFIED MANUALLY
                If (cboappliesto.Text = "SAVINGS" And cbochargetype.Text = "PENALTY") Then
                    cbotimeofcharge.Items.Add("MANUAL")
                End If
                If (cboappliesto.Text = "LOANS" And cbochargetype.Text = "FEE") Then
                    cbotimeofcharge.Items.Clear()
                    cbotimeofcharge.Items.Add("--NOT SELECTED--")
                    cbotimeofcharge.Items.Add("MANUAL")
                    cbotimeofcharge.Items.Add("FIRST INSTALLMENT")
                    cbotimeofcharge.Items.Add("DISBURSEMENT")
                End If
                'LOANS PENALTY
                If (cboappliesto.Text = "LOANS" And cbochargetype.Text = "PENALTY") Then
                    cbotimeofcharge.Items.Add("MANUAL")
                    cbotimeofcharge.Items.Add("LATE PAYMENT")
                End If
            ElseIf (cbofrequency.Text = "RECURRING") Then
                'CLIENTS
                If (cboappliesto.Text = "CLIENTS" Or cboappliesto.Text = "SAVINGS") Then
                    cbotimeofcharge.Items.Add("MONTHLY")
                    cbotimeofcharge.Items.Add("QUARTERLY")
                    cbotimeofcharge.Items.Add("SEMI-ANNUALLY")
                    cbotimeofcharge.Items.Add("ANNUALLY")
                End If
                'LOANS ::::WEEKLY, BIWEEELY, MONTLY
                If (cboappliesto.Text = "LOANS" And cbochargetype.Text = "FEE") Then
                    cbotimeofcharge.Items.Add("WEEKLY")
                    cbotimeofcharge.Items.Add("BI-WEEKLY")
                    cbotimeofcharge.Items.Add("MONTHLY")
                End If
                'LOANS PENALTY
                If (cboappliesto.Text = "LOANS" And cbochargetype.Text = "PENALTY") Then
                    cbotimeofcharge.Items.Add("DAILY")
                    cbotimeofcharge.Items.Add("WEEKLY")
                    cbotimeofcharge.Items.Add("BI-WEEKLY")
                    cbotimeofcharge.Items.Add("MONTHLY")
                End If
            End If

            cbotimeofcharge.Text = "--NOT SELECTED--"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Calculation methods are built by adding entries one condition at a time, e.g. SAVINGS + ONE
    ''' TIME + WITHDRAWAL adds FIXED AMOUNT for the frequency and then PERCENTAGE for the
    ''' withdrawal.
    ''' </summary>
    Private Sub cbotimeofcharge_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbotimeofcharge.SelectedIndexChanged
        Try
            cbocalculationmethod.Items.Clear()
            cbocalculationmethod.Items.Add("--NOT SELECTED--")
            'CLIENTS
            If (cboappliesto.Text = "CLIENTS") Then
                cbocalculationmethod.Items.Add("FIXED AMOUNT")
            End If
            'SHARES
            If (cboappliesto.Text = "SHARES") Then
                cbocalculationmethod.Items.Add("FIXED AMOUNT")
                cbocalculationmethod.Items.Add("PERCENTAGE")
            End If
            'SAVINGS AND FEES
            If (cboappliesto.Text = "SAVINGS" And cbofrequency.Text = "ONE TIME") Then
                cbocalculationmethod.Items.Add("FIXED AMOUNT")
            End If
            If (cboappliesto.Text = "SAVINGS" And cbofrequency.Text = "RECURRING") Then
                cbocalculationmethod.Items.Add("FIXED AMOUNT")
            End If
            If (cboappliesto.Text = "SAVINGS" And (cbotimeofcharge.Text = "WITHDRAWAL" Or cbotimeofcharge.Text = "TRANSFER")) Then
                ' The Contains test stops a second FIXED AMOUNT, because the ONE TIME or RECURRING
                ' savings branch above has already added one.
                If Not cbocalculationmethod.Items.Contains("FIXED AMOUNT") Then cbocalculationmethod.Items.Add("FIXED AMOUNT")
                cbocalculationmethod.Items.Add("PERCENTAGE")
            End If

            'LOANS FIXED AND PERCENTAGE
            If (cboappliesto.Text = "LOANS") Then
                cbocalculationmethod.Items.Add("FIXED AMOUNT")
                cbocalculationmethod.Items.Add("PERCENTAGE")
            End If

            'MANUAL LOANS PENALTY IS FIXED 
            If (cboappliesto.Text = "LOANS" And cbochargetype.Text = "PENALTY" And cbotimeofcharge.Text = "MANUAL") Then
                cbocalculationmethod.Items.Clear()
                cbocalculationmethod.Items.Add("--NOT SELECTED--")
                cbocalculationmethod.Items.Add("FIXED AMOUNT")
            End If

            cbocalculationmethod.Text = "--NOT SELECTED--"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub cbocalculationmethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbocalculationmethod.SelectedIndexChanged

        Try
            cboratebasis.Items.Clear()
            ' A blank or placeholder method is handled like PERCENTAGE, so the label reads
            ' "Rate(%)" until a fixed method is chosen; CLIENTS gets no rate basis entries beyond
            ' the placeholder.
            If (cbocalculationmethod.Text = "PERCENTAGE" Or cbocalculationmethod.Text = "" Or cbocalculationmethod.Text = "--NOT SELECTED--") Then
                lblamountorrate.Text = "Rate(%)"
                cboratebasis.Items.Add("--NOT SELECTED--")
                If (cboappliesto.Text = "SHARES") Then
                    cboratebasis.Items.Add("PURCHASE VALUE")
                    cboratebasis.Items.Add("REDEMPTION VALUE")
                End If
                If (cboappliesto.Text = "SAVINGS") Then
                    cboratebasis.Items.Add("WITHDRAWAL AMOUNT")
                    cboratebasis.Items.Add("TRANSFER AMOUNT")
                End If
                If (cboappliesto.Text = "LOANS") Then
                    If (cbochargetype.Text = "FEE") Then
                        cboratebasis.Items.Add("LOAN AMOUNT")
                        cboratebasis.Items.Add("INTEREST AMOUNT")
                        cboratebasis.Items.Add("LOAN+INTEREST AMOUNT")
                    End If
                    'LOANS PENALTY
                    If (cbochargetype.Text = "PENALTY") Then
                        cboratebasis.Items.Add("OVERDUE PRINCIPAL")
                        cboratebasis.Items.Add("OVERDUE PRINCIPAL+INTEREST")
                        cboratebasis.Items.Add("OVERDUE AMOUNT")
                    End If
                End If

                cboratebasis.Text = "--NOT SELECTED--"
            Else
                ' For fixed amounts the only rate basis is "N/A", and it is preselected, so the
                ' rate basis check at save does not block the save and "N/A" is sent.
                lblamountorrate.Text = "Amount"
                cboratebasis.Items.Add("N/A")
                cboratebasis.Text = "N/A"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Payload that is serialized to JSON for the charges request; the numeric property types cause
    ''' the form's text values to be converted on assignment, and the property names are the JSON
    ''' keys.
    ''' </summary>
    Public Class MyChargeData
        Public Property charge_type As String
        Public Property charge_name As String
        Public Property applies_to As String
        Public Property frequency As String
        Public Property grace_period As Integer
        Public Property max_charge As Double
        Public Property min_charge As Double
        Public Property time_of_charge As String
        Public Property calculation_method As String
        Public Property amount_or_rate As Double
        Public Property rate_basis As String
        Public Property is_active As String
        Public Property gl_account_id As Double
        Public Property currency_id As Integer
    End Class
End Class
