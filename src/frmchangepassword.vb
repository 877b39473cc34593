' Change-password dialog. The save handler checks that the current, new and confirmation fields
' are filled and that the new password matches its confirmation, focusing the first field that
' fails. It then serializes the old and new passwords to JSON and passes them to
' JSONRequest.UpdateRecord for record 0 on the "system_passwords" resource. The title bar panel
' and label both drag the window through the shared pos field.
Imports System.Web

Public Class frmchangepassword
    ''' <summary>
    ''' Last screen cursor position seen over the title bar, from which each drag step's offset is
    ''' taken.
    ''' </summary>
    Private pos As Point
    Public Class MyPasswordData
        Public Property old_pwd As String
        Public Property new_pwd As String
    End Class
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            ' The checks run in order and stop at the first failure, so each click shows at most
            ' one message.
            If txtoldpassword.Text = "" Then
                MsgBox("Please enter your current password.", MsgBoxStyle.Critical, "Validation")
                txtoldpassword.Focus()
            ElseIf txtnewpassword.Text = "" Then
                MsgBox("Please enter a new password.", MsgBoxStyle.Critical, "Validation")
                txtnewpassword.Focus()
            ElseIf txtconfirmnewpassword.Text = "" Then
                MsgBox("Please confirm your new password.", MsgBoxStyle.Critical, "Validation")
                txtconfirmnewpassword.Focus()
            ElseIf txtnewpassword.Text <> txtconfirmnewpassword.Text Then
                MsgBox("The new and confirmed password do not match.", MsgBoxStyle.Critical, "Validation")
                txtconfirmnewpassword.Focus()
            Else
                ' Create object Json holding data 
                Dim pwd As New MyPasswordData With {.old_pwd = txtoldpassword.Text,
                                                 .new_pwd = txtnewpassword.Text
                                                 }
                Dim json As Script.Serialization.JavaScriptSerializer
                Dim result As String
                ' Serialize the object to a Json string
                json = New Script.Serialization.JavaScriptSerializer
                ' Yields a JSON object whose keys old_pwd and new_pwd come from the MyPasswordData
                ' property names.
                result = json.Serialize(pwd)
                Dim jreq As New JSONRequest
                jreq.ResourcePath = "system_passwords"
                ' If this call throws, the Catch below shows the error and the form stays open;
                ' success is reported only when it returns normally.
                jreq.UpdateRecord(0, result)
                MsgBox("The password was updated.", MsgBoxStyle.Information, "Success")
                Me.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ' A closed dialog is only hidden, so the form is disposed once closed and opens empty again.
    Private Sub frmchangepassword_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If (e.Button = MouseButtons.Left) Then
            ' Shifts the form by the cursor's movement since the last event; e.g. a move from
            ' (100,50) to (104,47) shifts it by (4,-3).
            Me.Location += Control.MousePosition - pos
        End If
        ' Updated on every move, even with no button held, so a drag starts from the press point
        ' rather than a stale position.
        pos = Control.MousePosition
    End Sub

    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If (e.Button = MouseButtons.Left) Then
            Me.Location += Control.MousePosition - pos
        End If
        pos = Control.MousePosition
    End Sub


End Class
