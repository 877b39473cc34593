' A dialog picks an interest plan for one savings account and saves it to the "savings_accounts"
' resource. The caller sets ResourceId first. Saving serializes a one-field object to JSON, sends
' it through JSONRequest.UpdateRecord, reports the returned account_id, closes the form and calls
' ShowAccount on the main form's savings account control. The title bar and its label are dragged
' by two mouse-move handlers that share the last cursor position.
Imports System.Web.Script.Serialization
Public Class frminterestplan
    Public ResourceId As Double

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Holds the last cursor position seen by either drag handler. During a left-button drag the
    ''' form moves by the change since then; for example, a cursor move from (100,50) to (110,55)
    ''' shifts the form by (10,5).
    ''' </summary>
    Dim Pos As Point
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            If cbointerestplans.Text = "" Then
                MsgBox("Please select the correct interest plan.", vbCritical, "Validation")
                cbointerestplans.Focus()
                Exit Sub
            End If
            Dim data As New MyOfficeData

            ' Any plan text other than "PAYOUT PLAN" stores "N".
            If cbointerestplans.Text = "PAYOUT PLAN" Then data.auto_pay_off_interest = "Y" Else data.auto_pay_off_interest = "N"


            Dim JSON As String = New JavaScriptSerializer().Serialize(data)
            Dim Req As New JSONRequest
            Req.ResourcePath = "savings_accounts"
            Req.UpdateRecord(ResourceId, JSON)
            MsgBox("The savings account # " & Req.JsonObj("account_id") & " was updated succesfully.", vbInformation, "Success")
            Me.Close()
            frmmain.usrctrlsavingsaccount.ShowAccount()
        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub
    Public Class MyOfficeData
        Public Property auto_pay_off_interest As String
    End Class
End Class
