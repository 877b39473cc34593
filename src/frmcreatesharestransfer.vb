Imports System.Web.Script.Serialization

''' <summary>
''' Callers set Resource, ResourceId, TransType and ClientName before showing the form, because
''' saving reads them to build both the posted record and the receipt.
''' </summary>
Public Class frmcreatesharestransfer
    ''' <summary>
    ''' Path given to JSONRequest.ResourcePath when the new transaction is posted.
    ''' </summary>
    Public Resource As String = ""
    ''' <summary>
    ''' Account the shares move out of. It is sent as account_id and passed through CInt for the
    ''' receipt's AccountId.
    ''' </summary>
    Public ResourceId As Double
    ''' <summary>
    ''' Copied unchanged into trans_type of the posted record.
    ''' </summary>
    Public TransType As String = ""
    Public ClientName As String = ""
    Private Sub frmcreatetransfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtdate.Value = Now()
        ' A single-space custom format shows the picker blank and marks "no date chosen"; setting
        ' Value first matters, since the ValueChanged handler would otherwise replace this format
        ' with a real one.
        txtdate.CustomFormat = " "

        ' CustomFormat only takes effect while Format is Custom, so the blank display depends on
        ' this line.
        txtdate.Format = DateTimePickerFormat.Custom
        txttransferaccountid.Text = ""
        txtclientname.Text = ""
        txtnarration.Text = ""
        txtnoofshares.Text = ""
    End Sub

    ''' <summary>
    ''' CloseUp is handled as well because picking the date already shown raises no ValueChanged,
    ''' yet it must still leave the blank format.
    ''' </summary>
    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    ''' <summary>
    ''' Checks run in order and the first failure shows its message and stops. Only fully valid
    ''' input is posted, then the receipt is built and printed.
    ''' </summary>
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            ' Still the blank format from Load, so the user has not touched the picker yet.
            If txtdate.CustomFormat = " " Then
                MsgBox("Please select a date.", MsgBoxStyle.Critical, "Validation")
                txtdate.Focus()
            ElseIf txttransferaccountid.Text = "" Then
                MsgBox("Please enter the correct account that you are transferring to.", MsgBoxStyle.Critical, "Validation")
                txttransferaccountid.Focus()
            ElseIf txtclientname.Text = "" Then
                MsgBox("Please enter the correct account that you are transferring to.", MsgBoxStyle.Critical, "Validation")
                txttransferaccountid.Focus()
            ElseIf txtamount.Text = "" Or Not IsNumeric(txtamount.Text) Then
                MsgBox("Please enter the correct amount.", MsgBoxStyle.Critical, "Validation")
                txtamount.Focus()
            ElseIf CDbl(txtamount.Text) <= 0.0 Then
                MsgBox("Please enter the correct amount.", MsgBoxStyle.Critical, "Validation")
                txtamount.Focus()
            Else
                Dim NewTransaction As New MyTransactionData
                NewTransaction.trans_type = TransType
                NewTransaction.account_id = ResourceId
                ' A non-numeric account id makes CDbl throw here, before anything is posted, and
                ' the Catch below reports it.
                NewTransaction.transfer_account_id = CDbl(txttransferaccountid.Text)
                ' The date is sent as year-month-day whatever the picker displays.
                NewTransaction.transaction_date = Format(txtdate.Value, "yyyy-MM-dd")
                ' CInt rounds half to even, so 2.5 shares becomes 2.
                NewTransaction.shares = CInt(txtnoofshares.Text)
                NewTransaction.narration = txtnarration.Text

                ' The serializer emits MyTransactionData's property names as the JSON keys.
                Dim Obj = New JavaScriptSerializer
                Dim SerializeObj = Obj.Serialize(NewTransaction)

                Dim JsonObject As New JSONRequest
                JsonObject.ResourcePath = Resource
                ' After this call the response is read from JsonObject.JsonObj below. If the call
                ' throws, no success message or receipt follows.
                JsonObject.CreateRecord(SerializeObj)
                MsgBox("The transaction was created succesfully.", MsgBoxStyle.Information, "Success")

                Dim t As New ThermalReceipts
                t.ClientName = ClientName
                t.AccountId = CInt(ResourceId)


                ' If several objects come back, the last one's values end up on the receipt.
                For Each ParsedObject In JsonObject.JsonObj
                    t.TransId = ParsedObject("transaction_id")
                    t.TransactionDate = ParsedObject("transaction_date")
                    t.PaymentMethod = ""
                    t.PaymentRefNo = ""
                    t.BankName = ""
                    ' The receipt takes the target account through CInt, while the posted record
                    ' used CDbl.
                    t.TransferAccountId = CInt(txttransferaccountid.Text)
                    ' The computed total from CalculateTotal appears on the receipt. The posted
                    ' record carries shares, not this amount.
                    t.TransactionAmount = CDbl(txtamount.Text)
                Next
                ' Every text box value the receipt needs has already been copied into t, so
                ' closing before printing loses nothing.
                Me.Close()
                t.ReceiptType = "SHARES TRANSFER"
                ' The main form's shares account view is reloaded so that the new transaction
                ' shows there.
                With frmmain
                    .usrctrlsharesaccount.ShowAccount()
                    .usrctrlsharesaccount.ShowTransactions()
                End With

                t.Print()
            End If
        Catch ex As Exception
            ' Validation conversions, posting, refreshing and printing all end here on failure.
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
    ''' Clearing the name means a stale name cannot pass the name check in save until LostFocus
    ''' looks the account up again.
    ''' </summary>
    Private Sub txttransferaccountid_TextChanged(sender As Object, e As EventArgs) Handles txttransferaccountid.TextChanged
        txtclientname.Text = ""
    End Sub

    ''' <summary>
    ''' For client_type_id 1 the name is first, middle and last joined by single spaces, so an empty
    ''' middle name leaves two spaces. Any other type shows business_name. Non-numeric text makes
    ''' CDbl throw into the message box.
    ''' </summary>
    Private Sub txttransferaccountid_LostFocus(sender As Object, e As EventArgs) Handles txttransferaccountid.LostFocus
        Try
            If txttransferaccountid.Text <> "" Then
                Dim MyAccountsData As New SharesAccounts
                MyAccountsData.GetRecord(CDbl(txttransferaccountid.Text))
                Dim act = MyAccountsData.Account
                If act.Item("client_type_id") = 1 Then
                    txtclientname.Text = act.Item("first_name") & " " & act.Item("middle_name") & " " & act.Item("last_name")
                Else
                    txtclientname.Text = act.Item("business_name")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub txttransferaccountid_KeyDown(sender As Object, e As KeyEventArgs) Handles txttransferaccountid.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Moving focus away triggers the LostFocus lookup of the client name.
                txtclientname.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Computes shares times price. For example, 10 shares at 25.50 gives "255.00". Non-numeric
    ''' parts count as zero. An empty share count leaves the previous amount showing.
    ''' </summary>
    Sub CalculateTotal()


        ' These default to zero, so a non-numeric part yields a total of 0.00.
        Dim Qty As Double
        Dim Price As Double
        Dim TotalAmt As Double
        If txtnoofshares.Text <> "" Then


            If IsNumeric(txtnoofshares.Text) = True Then
                ' Math.Round rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4, which
                ' matches CInt on save.
                Qty = Math.Round(CDbl(txtnoofshares.Text))
            End If
            If IsNumeric(txtpricepershare.Text) = True Then
                ' The text is converted to Double implicitly, which is only reached after
                ' IsNumeric passed.
                Price = txtpricepershare.Text
            End If

            TotalAmt = Qty * Price

            ' For example, 1234.5 is shown as "1,234.50".
            txtamount.Text = Format(TotalAmt, "#,##0.00")



        End If

    End Sub

    ''' <summary>
    ''' Editing either the share count or the price recomputes the amount.
    ''' </summary>
    Private Sub txtnoofshares_TextChanged(sender As Object, e As EventArgs) Handles txtnoofshares.TextChanged
        CalculateTotal()
    End Sub

    Private Sub txtpricepershare_TextChanged(sender As Object, e As EventArgs) Handles txtpricepershare.TextChanged
        CalculateTotal()
    End Sub


    ''' <summary>
    ''' The property names become the JSON field names, so renaming one changes the posted payload.
    ''' </summary>
    Public Class MyTransactionData
        Public Property account_id As Double
        Public Property transfer_account_id As Double
        Public Property transaction_date As String
        Public Property trans_type As String
        Public Property shares As Integer
        Public Property narration As String
    End Class

End Class
