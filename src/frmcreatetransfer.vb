' A Windows form that records a transfer between two savings accounts by serializing the entered
' data to JSON and posting it through a JSONRequest, then prints a thermal receipt and refreshes
' the savings account view on frmmain. The caller sets Resource, ResourceId, TransType and
' ClientName before showing the form. Leaving the target account box looks up and fills the
' recipient name, and any edit to that box clears the name again, so save refuses an account whose
' name was not refilled. The date picker starts blank, and save uses that blank format to detect
' an unchosen date.
Imports System.ComponentModel
Imports System.Web.Script.Serialization

Public Class frmcreatetransfer

    ''' <summary>
    ''' Supplied by the caller: Resource is the path the record is created under, ResourceId the
    ''' source account, TransType the type sent with the record, and ClientName the name printed on
    ''' the receipt.
    ''' </summary>
    Public Resource As String = ""
    Public ResourceId As Double
    Public TransType As String = ""
    Public ClientName As String = ""

    Private Sub frmcreatetransfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtdate.Value = Now
        ' A single-space custom format makes the picker look empty, and btnsave_Click checks for
        ' exactly this string to know the user never chose a date.
        txtdate.CustomFormat = " "
        txtdate.Format = DateTimePickerFormat.Custom

        txttransferaccountid.Text = ""
        txtclientname.Text = ""
        txtnarration.Text = ""
        txtamount.Text = ""

    End Sub

    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        ' CloseUp is handled too, so closing the dropdown on the already-selected day, which
        ' raises no ValueChanged, still shows the date.
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            If txtdate.CustomFormat = " " Then
                MsgBox("Please select a date.", vbCritical + vbOKOnly, "Validation")
                txtdate.Focus()
            ElseIf txttransferaccountid.Text = "" Then
                MsgBox("Please enter the correct account that you are transferring to.", vbCritical + vbOKOnly, "Validation")
                txttransferaccountid.Focus()
            ElseIf txtclientname.Text = "" Then
                MsgBox("Please enter the correct account that you are transferring to.", vbCritical + vbOKOnly, "Validation")
                txttransferaccountid.Focus()
            ElseIf txtamount.Text = "" Or IsNumeric(txtamount.Text) = False Then
                MsgBox("Please enter the correct amount.", vbCritical + vbOKOnly, "Validation")
                txtamount.Focus()
            ElseIf CDbl(txtamount.Text) <= 0 Then
                MsgBox("Please enter the correct amount.", vbCritical + vbOKOnly, "Validation")
                txtamount.Focus()
            Else
                Dim TransactionData As New MyTransactionData
                TransactionData.trans_type = TransType
                TransactionData.account_id = ResourceId
                ' A non-numeric account id makes CDbl throw, and the Catch below reports it
                ' without anything being sent.
                TransactionData.transfer_account_id = CDbl(txttransferaccountid.Text)
                TransactionData.transaction_date = Format(txtdate.Value, "yyyy-MM-dd")
                ' amount is a Double, so the already validated text is converted on assignment.
                TransactionData.amount = txtamount.Text
                TransactionData.narration = txtnarration.Text

                Dim jsondataserializer As New JavaScriptSerializer
                Dim JsonData As String
                JsonData = jsondataserializer.Serialize(TransactionData)

                Dim req As New JSONRequest
                req.ResourcePath = Resource

                ' After this call req.JsonObj holds the returned records, which supply the
                ' receipt's transaction id and date.
                req.CreateRecord(JsonData)

                MsgBox("The transaction was created succesfully.", vbInformation + vbOKOnly, "Success")


                Dim trec = New ThermalReceipts

                trec.ClientName = ClientName
                ' CInt rounds the Double id to the nearest integer.
                trec.AccountId = CInt(ResourceId)
                ' Each returned object overwrites the same fields, so only the last one reaches
                ' the receipt, and if none come back the id and date stay unset.
                For Each obj In req.JsonObj
                    trec.TransId = obj("transaction_id")
                    trec.TransactionDate = obj("transaction_date")
                    trec.PaymentMethod = ""
                    trec.PaymentRefNo = ""
                    trec.BankName = ""
                    trec.TransferAccountId = CInt(txttransferaccountid.Text)
                    trec.TransactionAmount = CDbl(txtamount.Text)
                Next

                ' Every receipt field is read from the controls before this line, because the
                ' Closing handler disposes the form.
                Me.Close()

                trec.ReceiptType = "SAVINGS TRANSFER"

                trec.Print()

                With frmmain
                    .usrctrlsavingsaccount.ShowAccount()
                    .usrctrlsavingsaccount.ShowTransactions()
                End With


            End If
        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Disposing on close means a fresh instance is needed each time the form is shown.
    ''' </summary>
    Private Sub frmcreatetransfer_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Me.Dispose()
    End Sub

    Private Sub txttransferaccountid_TextChanged(sender As Object, e As EventArgs) Handles txttransferaccountid.TextChanged
        txtclientname.Text = ""
    End Sub

    Private Sub txttransferaccountid_LostFocus(sender As Object, e As EventArgs) Handles txttransferaccountid.LostFocus
        Try
            If txttransferaccountid.Text = "" Then

            Else
                Dim SavingsAccounts = New SavingsAccounts
                SavingsAccounts.GetRecord(CDbl(txttransferaccountid.Text))
                With SavingsAccounts.SavingsAccountData
                    ' A client_type_id of "1" builds the name from first, middle and last name,
                    ' and any other value uses business_name.
                    If .Item("client_type_id") = "1" Then
                        txtclientname.Text = .Item("first_name") & " " & .Item("middle_name") & " " & .Item("last_name")
                    Else
                        txtclientname.Text = .Item("business_name")
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub txttransferaccountid_KeyDown(sender As Object, e As KeyEventArgs) Handles txttransferaccountid.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtclientname.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' JavaScriptSerializer uses these property names as the JSON keys of the posted record.
    ''' </summary>
    Class MyTransactionData
        Public Property account_id As Double
        Public Property transfer_account_id As Double
        Public Property transaction_date As String
        Public Property trans_type As String
        Public Property amount As Double
        Public Property narration As String
    End Class
End Class
