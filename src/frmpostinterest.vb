' Shows a savings account's earned, posted and unposted interest, and posts interest for it by
' sending a JSON body holding only the account id to the "savings_accounts_interests" resource.
' The caller must set ResourceId and ClientName before the form loads, because Load reads the
' account and builds the title from them. After a post, the form closes and asks the main form's
' savings account control to reload the account and its transactions. Both title-bar handlers
' share the pos field to drag the form.
Imports System.Web.Script.Serialization
Public Class frmpostinterest
    Public ResourceId As Double
    Public ClientName As String

    Private Sub frmpostinterest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblformtitlebar.Text = "Post Interest" + "[" + ClientName + "]"
            ' These zeros stay on screen if reading the account record throws, because the Catch
            ' only shows the message.
            txtinterestearned.Text = 0.0
            txtinterestposted.Text = 0.0
            txtunpostedinterest.Text = 0.0

            Dim savingsaccountrecord As New SavingsAccounts
            savingsaccountrecord.GetRecord(ResourceId)

            Dim currency As String = savingsaccountrecord.SavingsAccountData("currency_code")
            txtinterestearned.Text = currency + " " + Format(CDbl(savingsaccountrecord.SavingsAccountData("interest_earned")), "#,##0.00")
            txtinterestposted.Text = currency + " " + Format(CDbl(savingsaccountrecord.SavingsAccountData("interest_posted")), "#,##0.00")
            ' Unposted interest is earned minus posted, so earned 150 and posted 100.5 give
            ' "49.50" after the currency code, and 1234.5 would show as "1,234.50".
            txtunpostedinterest.Text = currency + " " + Format(CDbl(savingsaccountrecord.SavingsAccountData("interest_earned")) - CDbl(savingsaccountrecord.SavingsAccountData("interest_posted")), "#,##0.00")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            If txtinterestposted.Text = "" Then
                MsgBox("Please enter the correct client.", MsgBoxStyle.Critical, "Validation")
                txtinterestposted.Focus()
                Exit Sub
            End If

            Dim postdata As New InterestData
            ' CInt rounds a fractional id to the nearest integer and throws OverflowException
            ' outside the Integer range, which the Catch reports.
            postdata.account_id = CInt(ResourceId)

            Dim serializer As New JavaScriptSerializer()
            Dim jsonstring As String = serializer.Serialize(postdata)

            Dim accounts As New JSONRequest
            accounts.ResourcePath = "savings_accounts_interests"
            ' Only the "&SAVE" caption posts; any other caption leaves the click doing nothing.
            Select Case btnsave.Text
                Case "&SAVE"
                    accounts.CreateRecord(jsonstring)

                    MsgBox("The interest was posted succesfully.", MsgBoxStyle.Information, "Success")
                    btnsave.Enabled = True
                    Me.Close()

                    ' Execution continues after Close, so the main form refreshes with the new
                    ' interest and transactions.
                    frmmain.usrctrlsavingsaccount.ShowAccount()
                    frmmain.usrctrlsavingsaccount.ShowTransactions()
            End Select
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
    ''' Holds the cursor's last screen position, so each move adds only the distance travelled since
    ''' the previous event.
    ''' </summary>
    Dim pos As System.Drawing.Point
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = MouseButtons.Left Then Me.Location += Control.MousePosition - pos
        pos = Control.MousePosition
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = MouseButtons.Left Then Me.Location += Control.MousePosition - pos
        pos = Control.MousePosition
    End Sub

    Private Sub txtclientid_TextChanged(sender As Object, e As EventArgs) Handles txtinterestposted.TextChanged
        txtunpostedinterest.Text = ""
    End Sub

    Private Sub txtclientid_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtinterestposted.LostFocus
        Try
            If Not txtinterestposted.Text = "" Then
                Dim clientrecord As New Clients
                clientrecord.GetRecord(txtinterestposted.Text)
                txtunpostedinterest.Text = clientrecord.ClientData("first_name") & " " & clientrecord.ClientData("middle_name") & " " & clientrecord.ClientData("last_name")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Serializes to {"account_id":n}, the only value sent when posting.
    ''' </summary>
    Public Class InterestData
        Public Property account_id As Integer
    End Class
End Class
