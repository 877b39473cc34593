''' <summary>
''' A Windows Forms dialog for recording a share purchase or redemption against one account and
''' printing a receipt for it. Loading fills the payment-method and bank lists and blanks the date.
''' Picking a payment method fetches its record to decide whether a reference number and a bank are
''' required, and those flags feed the save validation. Editing the share count, price or charges
''' recomputes charges and total from the charges held by the main form's shares account control.
''' Saving serializes the inputs to JSON, posts them through a JSONRequest, refreshes the account
''' view and prints a thermal receipt from the returned rows.
''' </summary>
Public Class frmcreatesharestransactions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resource is the resource path the new record is posted to, ResourceId is the account id, and
    ''' TransType decides the direction: "P" adds charges and prints a purchase receipt, anything
    ''' else subtracts charges and prints a redemption receipt.
    ''' </summary>
    Public Resource As String = ""
    Public ResourceId As Double
    Public TransType As String = ""
    Public ClientName As String = ""

    ''' <summary>
    ''' Shape of the JSON body sent on save; the property names become the JSON keys.
    ''' </summary>
    Public Class AccountTransactionData
        Property account_id As Double
        Property transaction_date As String
        Property trans_type As String
        Property payment_method_id As Double
        Property payment_ref_no As String
        Property bank_id As Double
        Property shares As Integer
        Property narration As String
    End Class

    Private Sub frmcreatetransaction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            'Add the payment methods to combobox cbopaymentmethods
            Dim cboPaymentMethods As New PaymentMethods
            cboPaymentMethods.PopulateCombobox(Me.cbopaymentmethods, "SELECT PAYMENT METHOD")

            'Add the banks to cbobanks combobox
            Dim cboBanks As New Banks
            cboBanks.PopulateCombobox(Me.cbobanks, "SELECT BANK")

            txtpaymentrefno.Text = ""
            txtdate.Value = Now()
            ' A single-space custom format makes the picker show nothing, and save treats that
            ' format as "no date chosen" until the user picks one.
            txtdate.CustomFormat = " "
            txtdate.Format = DateTimePickerFormat.Custom
            txtnarration.Text = ""
            txtnoofshares.Text = ""

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Handling CloseUp as well as ValueChanged shows the date even when the user reselects the
    ''' date already held, which raises no ValueChanged.
    ''' </summary>
    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try

            ' Checks run in order and only the first failure is reported, with focus moved to the
            ' offending control.
            If txtdate.CustomFormat = " " Then
                MsgBox("Please select a date.", vbCritical + vbOKOnly, "Validation")
                txtdate.Focus()
            ElseIf cbopaymentmethods.Text = "" Or cbopaymentmethods.Text = "SELECT PAYMENT METHOD" Then
                MsgBox("Please select a payment method.", vbCritical + vbOKOnly, "Validation")
                cbopaymentmethods.Focus()
            ElseIf RequiresRefNo = "Y" And txtpaymentrefno.Text = "" Then
                MsgBox("Please enter " & lblpaymentrefno.Text, vbCritical + vbOKOnly, "Validation")
                txtpaymentrefno.Focus()
            ElseIf RequiresBank = "Y" And (cbobanks.Text = "" Or cbobanks.Text = "SELECT BANK") Then
                MsgBox("Please select a bank.", vbCritical + vbOKOnly, "Validation")
                cbobanks.Focus()
            ElseIf txtnoofshares.Text = "" Or IsNumeric(txtnoofshares.Text) = False Then
                MsgBox("Please enter the correct number of shares.", vbCritical + vbOKOnly, "Validation")
                txtnoofshares.Focus()
            ElseIf CInt(txtnoofshares.Text) <= 0 Then
                MsgBox("Please enter the correct number of shares.", vbCritical + vbOKOnly, "Validation")
                txtnoofshares.Focus()
            Else
                Dim data As New AccountTransactionData
                data.account_id = ResourceId
                data.trans_type = TransType
                ' The picker's value is sent as ISO year-month-day whatever the displayed format.
                data.transaction_date = Format(txtdate.Value, "yyyy-MM-dd")
                data.payment_method_id = cbopaymentmethods.SelectedValue.ToString
                data.payment_ref_no = txtpaymentrefno.Text
                data.bank_id = cbobanks.SelectedValue.ToString
                data.shares = CInt(txtnoofshares.Text)
                data.narration = txtnarration.Text

                ' The record is serialized and posted, and the response rows are read back from
                ' jsonRequest.JsonObj further down.
                Dim sr As New Web.Script.Serialization.JavaScriptSerializer
                Dim serializeddata As String = sr.Serialize(data)

                Dim jsonRequest As New JSONRequest
                jsonRequest.ResourcePath = Resource
                jsonRequest.CreateRecord(serializeddata)

                MsgBox("The transaction was created succesfully.", vbInformation + vbOKOnly, "Success")
                Me.Close()

                Dim myTrans As New ThermalReceipts
                myTrans.ClientName = ClientName
                myTrans.AccountId = ResourceId
                ' Each returned row overwrites the same fields, so the last row supplies the
                ' transaction id and date on the receipt.
                For Each row In jsonRequest.JsonObj
                    myTrans.TransId = row("transaction_id")
                    myTrans.TransactionDate = row("transaction_date")
                    myTrans.PaymentMethod = cbopaymentmethods.Text
                    myTrans.PaymentRefNo = txtpaymentrefno.Text
                    myTrans.BankName = cbobanks.Text
                    ' The receipt amount is the formatted total from CalculateTotal, not a value
                    ' returned by the server.
                    myTrans.TransactionAmount = txtamount.Text
                Next
                If TransType = "P" Then
                    myTrans.ReceiptType = "SHARES PURCHASE"
                Else
                    myTrans.ReceiptType = "SHARES REDEMPTION"
                End If

                'Show account
                frmmain.usrctrlsharesaccount.ShowAccount()

                'Show transactions
                frmmain.usrctrlsharesaccount.ShowTransactions()

                'Print receipt
                myTrans.Print()

            End If

        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Set by the payment-method handler to "Y" or "N" and read only by the save validation.
    ''' </summary>
    Public RequiresRefNo As String
    Public RequiresBank As String
    ''' <summary>
    ''' The placeholder text is skipped so that no lookup is made for the prompt item.
    ''' </summary>
    Private Sub cbopaymentmethods_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbopaymentmethods.SelectedIndexChanged
        If cbopaymentmethods.Text <> "" And cbopaymentmethods.Text <> "SELECT PAYMENT METHOD" Then
            Dim myPaymentMethods As New PaymentMethods
            myPaymentMethods.GetRecord(cbopaymentmethods.SelectedValue.ToString)
            Dim row As Object = myPaymentMethods.JsonObj
            ' For a method needing a reference, the label takes the method's own wording for that
            ' reference; the reference box is cleared either way.
            If row("requires_payment_ref_no") = "Y" Then
                txtpaymentrefno.Enabled = True
                lblpaymentrefno.Text = row("payment_ref_no_text")
                RequiresRefNo = "Y"
                txtpaymentrefno.Text = ""
            Else
                txtpaymentrefno.Enabled = False
                RequiresRefNo = "N"
                txtpaymentrefno.Text = ""
            End If

            ' The bank box is reset to its prompt in both branches, so a bank picked for an
            ' earlier method does not carry over.
            If row("requires_bank") = "Y" Then
                cbobanks.Text = "SELECT BANK"
                cbobanks.Enabled = True
                RequiresBank = "Y"
            Else
                cbobanks.Enabled = False
                cbobanks.Text = "SELECT BANK"
                RequiresBank = "N"
            End If
        End If
    End Sub

    Private Sub txtnoofshares_TextChanged(sender As Object, e As EventArgs) Handles txtnoofshares.TextChanged
        CalculateTotal()
    End Sub

    ''' <summary>
    ''' Recomputes charges and total from the share count, price per share and the account's charge
    ''' rows; an empty share count shows a total of 0.00.
    ''' </summary>
    Sub CalculateTotal()
        If txtnoofshares.Text <> "" Then
            Dim totalCharges As Double
            Dim noOfShares As Double
            Dim pricePerShare As Double
            Dim total As Double
            If IsNumeric(txtnoofshares.Text) = True Then
                ' A fractional count is rounded to a whole number of shares before pricing.
                noOfShares = Math.Round(CDbl(txtnoofshares.Text))
            End If
            If IsNumeric(txtpricepershare.Text) = True Then
                pricePerShare = txtpricepershare.Text
            End If
            ' Fixed charges are added as they are; any other method is taken as a percentage of
            ' the share value.
            For Each row In frmmain.usrctrlsharesaccount.Charges
                If row("calculation_method") = "FIXED AMOUNT" Then
                    totalCharges = totalCharges + row("amount_or_rate")
                Else
                    ' Example: 10 shares at 50 with a fixed charge of 20 and a 2% charge gives
                    ' 2/100*10*50 = 10, so total charges are 30.
                    totalCharges = totalCharges + (row("amount_or_rate") / 100 * noOfShares * pricePerShare)
                End If
            Next

            txtcharges.Text = totalCharges

            ' With the figures above, a purchase totals 500 + 30 = 530 and a redemption totals 500
            ' - 30 = 470.
            If TransType = "P" Then
                total = noOfShares * pricePerShare + totalCharges
            Else
                total = noOfShares * pricePerShare - totalCharges
            End If

            txtamount.Text = Format(total, "#,##0.00")
        Else
            txtamount.Text = "0.00"
        End If
    End Sub

    Private Sub txtpricepershare_TextChanged(sender As Object, e As EventArgs) Handles txtpricepershare.TextChanged
        CalculateTotal()
    End Sub

    ''' <summary>
    ''' CalculateTotal writes txtcharges itself, so this handler also fires on its own update.
    ''' </summary>
    Private Sub txtcharges_TextChanged(sender As Object, e As EventArgs) Handles txtcharges.TextChanged
        CalculateTotal()
    End Sub

    ''' <summary>
    ''' Last screen position of the mouse over the title bar, used to move the form by the distance
    ''' moved since the previous event.
    ''' </summary>
    Private pos As Point
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = MouseButtons.Left Then
            ' While the left button is held, the form shifts by the mouse's movement since the
            ' last event, so it follows the pointer.
            Me.Location = (Control.MousePosition - pos) + Me.Location
        End If
        pos = Control.MousePosition
    End Sub
    'Move the form using the form title
    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = MouseButtons.Left Then
            Me.Location = (Control.MousePosition - pos) + Me.Location
        End If
        pos = Control.MousePosition
    End Sub
End Class
