' Lets the user pick a client classification and type a message, then posts both as JSON to the
' "text_messages" resource and reports how many recipients were queued. Load fills the combobox
' through ClientsClassificationTypes, passing "ALL". The send handler validates the inputs,
' serializes a private MyMessageData with JavaScriptSerializer and passes the string to
' JSONRequest.CreateRecord. The title bar and panel mouse handlers share the pos field to drag the
' form.
Imports System.Web.Script.Serialization

Public Class frmcreatemessage
#Region "Form Customization Codes"
    ''' <summary>
    ''' Last seen screen position of the mouse, updated on every move over the title bar so each
    ''' drag step moves the form by the change since the previous event.
    ''' </summary>
    Dim pos As Point
    Private Sub frmcreatemessage_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim ClientsClassifications As New ClientsClassificationTypes

            ClientsClassifications.PopulateCombobox(cboclientsclassifications, "ALL")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnsend_Click(sender As Object, e As EventArgs) Handles btnsend.Click
        Try

            ' "SELECT COUNTRY" is rejected the same as an empty choice.
            If cboclientsclassifications.Text = "" Or cboclientsclassifications.Text = "SELECT COUNTRY" Then
                MsgBox("Please select the correct classification.", MsgBoxStyle.Critical, "Validation")
                cboclientsclassifications.Focus()
                Exit Sub
            ElseIf txtmessage.Text = "" Then
                MsgBox("Please enter the correct message.", MsgBoxStyle.Critical, "Validation")
                txtmessage.Focus()
                txtmessage.Focus()
                Exit Sub
            End If
            ' Disabled while the request runs so a second click cannot queue the message twice; it
            ' is re-enabled on both success and failure.
            btnsend.Enabled = False

            Dim data As New MyMessageData()
            ' SelectedValue must hold an integer id; a missing or non-numeric value throws and is
            ' reported by the Catch.
            data.classification_type_id = CInt(cboclientsclassifications.SelectedValue.ToString())
            data.message = txtmessage.Text
            Dim js As New System.Web.Script.Serialization.JavaScriptSerializer()
            Dim jsonString As String = js.Serialize(data)

            Dim JSONRequest As New JSONRequest
            JSONRequest.ResourcePath = "text_messages"
            JSONRequest.CreateRecord(jsonString)
            btnsend.Enabled = True
            ' total_recipients is read from JsonObj after CreateRecord returns.
            MsgBox("The message was queued. " & "Total recipients " & JSONRequest.JsonObj("total_recipients") & ".", MsgBoxStyle.Information, "Success")

            Me.Close()
        Catch ex As Exception
            btnsend.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ' WHENEVER THE TITLE BAR IS MOUSE HOLD AND MOVED THE FORM IS MOVED 
    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' If the mouse moved from (100,50) to (110,55), the form moves by (10,5).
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
    ''' The property names become the JSON keys the serializer writes, so renaming them changes the
    ''' payload.
    ''' </summary>
    Private Class MyMessageData
        Public Property classification_type_id As Integer
        Public Property message As String
    End Class
#End Region
End Class
