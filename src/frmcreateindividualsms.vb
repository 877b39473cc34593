Imports System.Web.Script.Serialization

''' <summary>
''' Sends one text message to one phone. The caller sets txtphone after Show returns, so the form
''' has no Load code and nothing here clears txtphone.
''' </summary>
Public Class frmcreateindividualsms
#Region "Form Customization Codes"
    Dim pos As Point

    Private Sub btnsend_Click(sender As Object, e As EventArgs) Handles btnsend.Click
        Try

            If txtphone.Text.Trim = "" Then
                MsgBox("Please enter the correct phone.", MsgBoxStyle.Critical, "Validation")
                txtphone.Focus()
                Exit Sub
            ElseIf txtmessage.Text = "" Then
                MsgBox("Please enter the correct message.", MsgBoxStyle.Critical, "Validation")
                txtmessage.Focus()
                Exit Sub
            End If
            btnsend.Enabled = False

            Dim data As New MyMessageData()
            data.phone = txtphone.Text
            data.message = txtmessage.Text
            Dim js As New System.Web.Script.Serialization.JavaScriptSerializer()
            Dim jsonString As String = js.Serialize(data)

            Dim JSONRequest As New JSONRequest
            JSONRequest.ResourcePath = "text_messages"
            JSONRequest.CreateRecord(jsonString)
            btnsend.Enabled = True
            MsgBox("The message was queued.", MsgBoxStyle.Information, "Success")

            Me.Close()
        Catch ex As Exception
            ' Re-enabled here so a failed send can be retried.
            btnsend.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ' WHENEVER THE TITLE BAR IS MOUSE HOLD AND MOVED THE FORM IS MOVED 
    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location = Me.Location + (MousePosition - pos)
        End If
        pos = MousePosition
    End Sub

    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location = Me.Location + (MousePosition - pos)
        End If
        pos = MousePosition
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

#End Region

#Region "CUSTOM FUNCTIONS"

    ''' <summary>
    ''' These property names become the JSON field names, e.g.
    ''' {"phone":"0712345678","message":"Hi"}, so renaming one changes the request body.
    ''' </summary>
    Private Class MyMessageData
        Public Property phone As String
        Public Property message As String
    End Class
#End Region
End Class
