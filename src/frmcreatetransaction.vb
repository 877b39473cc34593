''' <summary>
''' Collects one payment transaction for a client or account, posts it through a JSON request, then
''' refreshes the matching view on the main form and prints a thermal receipt. The caller sets the
''' public fields before showing the form: Resource selects both the record shape and the request
''' path, and ResourceId fills client_id or account_id. Choosing a payment method loads its settings
''' and decides whether a reference number and bank are required, and the save check depends on
''' those flags. A date picker whose CustomFormat is a single space means that no date has been
''' picked yet.
''' </summary>
Public Class frmcreatetransaction

    ''' <summary>
    ''' Request path and branch key, such as "clients_transactions" or "loans_accounts_disbursals".
    ''' </summary>
    Public Resource As String = ""
    Public ResourceId As Double
    Public ClientName As String
    Public TransType As String = ""
    ''' <summary>
    ''' "Y" or "N", set when a payment method is chosen. Until then it holds whatever the caller
    ''' assigned, so the reference check only runs once a method sets it to "Y".
    ''' </summary>
    Public RequiresRefNo As String
    Public RequiresBank As String
    ''' <summary>
    ''' When True the picker starts blank and the user must pick a date. When False it is fixed to
    ''' today and disabled.
    ''' </summary>
    Public AllowBackdatedTransactions As Boolean = True

    Private Sub frmcreatetransaction_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            Dim paymentmethodsAPI As New PaymentMethods
            paymentmethodsAPI.PopulateCombobox(cbopaymentmethods, "SELECT PAYMENT METHOD")

            Dim banksAPI As New Banks
            banksAPI.PopulateCombobox(cbobanks, "SELECT BANK")

            If AllowBackdatedTransactions = True Then
                txtdate.Value = Now()
                ' A single-space format shows an empty box. btnsave_Click treats this exact value
                ' as "no date chosen" until txtdate_ValueChanged replaces it.
                txtdate.CustomFormat = " "
                txtdate.Format = DateTimePickerFormat.Custom
                txtdate.Enabled = True
            Else
                txtdate.Value = Now()
                txtdate.CustomFormat = "dd/MMM/yyyy"
                txtdate.Format = DateTimePickerFormat.Custom
                txtdate.Enabled = False
            End If

            txtpaymentrefno.Text = ""
            txtnarration.Text = ""

            ' Disbursal amounts are locked. The text is not cleared in this branch, so any amount
            ' the caller put in txtamount before loading is kept and submitted.
            If TransType = "D" And Resource = "loans_accounts_disbursals" Then
                txtamount.Enabled = False
                txtamount.ReadOnly = True
            Else
                txtamount.Text = ""
                txtamount.Enabled = True
                txtamount.ReadOnly = False
            End If

        Catch ex As Exception

            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")

        End Try

    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Its property names become the JSON field names when JavaScriptSerializer serializes it, so
    ''' renaming a property changes the request body.
    ''' </summary>
    Public Class AccountTransactionData
        Property account_id As Double
        Property transaction_date As String
        Property trans_type As String
        Property payment_method_id As Double
        Property payment_ref_no As String
        Property bank_id As Double
        Property amount As Double
        Property narration As String
    End Class

    Public Class ClientTransactionData
        Property client_id As Double
        Property transaction_date As String
        Property trans_type As String
        Property payment_method_id As Double
        Property payment_ref_no As String
        Property bank_id As Double
        Property amount As Double
        Property narration As String
    End Class

    ''' <summary>
    ''' The checks run in order and the first failure shows a message, focuses the field and stops.
    ''' Nothing is sent unless every check passes.
    ''' </summary>
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click

        Try

            If txtdate.CustomFormat = " " Then
                MsgBox("Please select a date.", MsgBoxStyle.Critical, "Validation")
                txtdate.Focus()
                Exit Sub
            ElseIf cbopaymentmethods.Text = "" Or cbopaymentmethods.Text = "SELECT PAYMENT METHOD" Then
                MsgBox("Please select a payment method.", MsgBoxStyle.Critical, "Validation")
                cbopaymentmethods.Focus()
                Exit Sub
            ElseIf RequiresRefNo = "Y" And txtpaymentrefno.Text = "" Then
                MsgBox("Please enter " + lblpaymentrefno.Text, MsgBoxStyle.Critical, "Validation")
                txtpaymentrefno.Focus()
                Exit Sub
            ElseIf RequiresBank = "Y" And (cbobanks.Text = "" Or cbobanks.Text = "SELECT BANK") Then
                MsgBox("Please select a bank.", MsgBoxStyle.Critical, "Validation")
                cbobanks.Focus()
                Exit Sub
            ElseIf txtamount.Text = "" Or IsNumeric(txtamount.Text) = False Then
                MsgBox("Please enter the correct amount.", MsgBoxStyle.Critical, "Validation")
                txtamount.Focus()
                Exit Sub
            ElseIf txtamount.Text <= 0 Then
                MsgBox("Please enter the correct amount.", MsgBoxStyle.Critical, "Validation")
                txtamount.Focus()
                Exit Sub
            End If

            ' The variable is declared without a type, so it is an Object and its members are
            ' late-bound. This lets the same assignments below work on either data class.
            Dim transaction

            If Resource = "clients_transactions" Then
                transaction = New ClientTransactionData
                transaction.client_id = ResourceId
            Else
                transaction = New AccountTransactionData
                transaction.account_id = ResourceId
            End If

            transaction.trans_type = TransType
            ' The date is sent as year-month-day whatever the picker displays, so 5 March becomes
            ' "...-03-05" rather than "05/Mar/...".
            transaction.transaction_date = Format(txtdate.Value, "yyyy-MM-dd")
            ' The string id is converted to Double by late binding when it is stored in the Double
            ' property.
            transaction.payment_method_id = cbopaymentmethods.SelectedValue.ToString
            transaction.payment_ref_no = txtpaymentrefno.Text
            transaction.bank_id = cbobanks.SelectedValue.ToString
            transaction.amount = CDbl(txtamount.Text)
            transaction.narration = txtnarration.Text


            Dim javaScriptSerializer As New System.Web.Script.Serialization.JavaScriptSerializer
            Dim jsonString As String = javaScriptSerializer.Serialize(transaction)

            Dim jsonRequest As New JSONRequest
            jsonRequest.ResourcePath = Resource
            jsonRequest.CreateRecord(jsonString)

            Me.Close()

            MsgBox("The transaction was created succesfully.", MsgBoxStyle.Information, "Success")

            Dim receipt As New SelmeLix.ThermalReceipts
            receipt.ClientName = ClientName
            receipt.AccountId = ResourceId

            ' Each row overwrites the same receipt fields, so the last row's transaction_id and
            ' transaction_date are what get printed.
            For Each row In jsonRequest.JsonObj
                receipt.TransId = row("transaction_id")
                receipt.TransactionDate = row("transaction_date")
                receipt.PaymentMethod = cbopaymentmethods.Text
                receipt.PaymentRefNo = txtpaymentrefno.Text
                receipt.BankName = cbobanks.Text
                receipt.TransactionAmount = txtamount.Text
            Next

            ' Resource picks which main-form control reloads and which receipt heading is used.
            ' For savings, TransType "D" gives a deposit and any other value gives a withdrawal.
            If Resource = "clients_transactions" Then
                frmmain.usrctrlclientaccount.LoadAccounts()
                frmmain.usrctrlclientaccount.ShowTransactions()
                receipt.ReceiptType = "CLIENT PAYMENT"
            ElseIf Resource = "savings_accounts_transactions" Then
                frmmain.usrctrlsavingsaccount.ShowAccount()
                frmmain.usrctrlsavingsaccount.ShowTransactions()
                If TransType = "D" Then
                    receipt.ReceiptType = "SAVINGS DEPOSIT"
                Else
                    receipt.ReceiptType = "SAVINGS WITHDRAWAL"
                End If
            ElseIf Resource = "loans_accounts_transactions" Then
                frmmain.usrctrlloanaccount.ShowAccount()
                frmmain.usrctrlloanaccount.ShowTransactions()
                receipt.ReceiptType = "LOAN PAYMENT"
            ElseIf Resource = "loans_accounts_disbursals" Then
                frmmain.usrctrlloanaccount.ShowAccount()
                frmmain.usrctrlloanaccount.ShowTransactions()
                receipt.ReceiptType = "LOAN DISBURSAL"
            End If

            receipt.Print()

        Catch ex As Exception

            ' Any error, including a failed request, lands here with a message box and leaves the
            ' form open so the user can retry.
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")

        End Try

    End Sub

    Private Sub cbopaymentmethods_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbopaymentmethods.SelectedIndexChanged

        If cbopaymentmethods.Text <> "" And cbopaymentmethods.Text <> "SELECT PAYMENT METHOD" Then
            Dim paymentmethod As New PaymentMethods
            paymentmethod.GetRecord(cbopaymentmethods.SelectedValue.ToString)

            Dim json = paymentmethod.JsonObj

            ' The method's settings decide the field rules. The label text fetched here is also
            ' reused in the validation message for a missing reference.
            If json("requires_payment_ref_no") = "Y" Then
                txtpaymentrefno.Enabled = True
                lblpaymentrefno.Text = json("payment_ref_no_text")
                RequiresRefNo = "Y"
                txtpaymentrefno.Text = ""
            Else
                txtpaymentrefno.Enabled = False
                RequiresRefNo = "N"
                txtpaymentrefno.Text = ""
            End If

            If json("requires_bank") = "Y" Then
                ' The bank combo is reset to its placeholder in both branches, so any earlier bank
                ' choice is dropped whenever the method changes.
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

    ''' <summary>
    ''' This runs when the value changes and when the dropdown closes. Switching to a visible format
    ''' is what lets a picked date pass the blank-date check.
    ''' </summary>
    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    ''' <summary>
    ''' This holds the last screen mouse position and is shared by both title-bar handlers so that
    ''' dragging from either one moves the form.
    ''' </summary>
    Dim pos As Point
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        ' While the left button is held, the form moves by the mouse's change in position. With
        ' pos at (100,100) and the mouse at (110,105), the form shifts by (10,5).
        If (e.Button = Windows.Forms.MouseButtons.Left) Then Me.Location += (MousePosition - pos)
        pos = MousePosition
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If (e.Button = Windows.Forms.MouseButtons.Left) Then Me.Location += (MousePosition - pos)
        pos = MousePosition
    End Sub

    Private Sub frmcreatetransaction_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

End Class
