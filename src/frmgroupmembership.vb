Imports System.Web.Script.Serialization
Public Class frmgroupmembership
    ''' <summary>
    ''' Copied into the Integer parent_client_id of GroupData when saving, so a fractional value is
    ''' rounded on assignment.
    ''' </summary>
    Public ParentClientId As Double
    ''' <summary>
    ''' Last screen mouse position, shared by both title-bar MouseMove handlers to drag the
    ''' borderless form.
    ''' </summary>
    Dim pos As Point
    Private Sub frmcreaterole_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            ' IsNumeric accepts decimals, so a whole number is also required for the Integer
            ' client_id.
            If txtclientid.Text = "" OrElse IsNumeric(txtclientid.Text) = False OrElse CDbl(txtclientid.Text) <> Math.Floor(CDbl(txtclientid.Text)) Then
                MsgBox("Please enter the correct client.", vbOKOnly + vbCritical, "Validation")
                txtclientid.Focus()
                Exit Sub
            End If
            Dim cp As New GroupData
            cp.created_on = Format(txtdate.Value, "yyyy-MM-dd")
            cp.parent_client_id = ParentClientId
            ' The text converts implicitly to Integer; a whole number beyond the Integer range
            ' throws and is reported by the Catch below.
            cp.client_id = txtclientid.Text

            Dim objdatatosend As New JavaScriptSerializer()
            ' JavaScriptSerializer uses the property names as JSON keys, so the payload carries
            ' created_on, parent_client_id and client_id.
            Dim json As String = objdatatosend.Serialize(cp)

            Dim objrequest As New JSONRequest
            objrequest.ResourcePath = "clients_to_businesses"
            ' A record is created only while the button caption is "&SAVE"; any other caption
            ' leaves the handler without sending anything.
            If btnsave.Text = "&SAVE" Then
                objrequest.CreateRecord(json)
                MsgBox("The client was added succesfully.", vbOKOnly + vbInformation, "Success")
                btnsave.Enabled = True
                Close()
                ' Reloads the main form's client-to-business list so the new link shows after this
                ' dialog closes.
                frmmain.usrctrlclientaccount.ShowClientsToBusinesses()
            End If
        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' For example, pos at (100,100) and the mouse now at (110,95) shifts the form by
            ' (10,-5).
            Me.Location += Control.MousePosition - pos
        End If
        ' Updated on every move, even with no button held, so a drag starts from the latest
        ' position without a jump.
        pos = Control.MousePosition
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += Control.MousePosition - pos
        End If
        pos = Control.MousePosition
    End Sub

    Private Sub txtclientid_TextChanged(sender As Object, e As EventArgs) Handles txtclientid.TextChanged
        ' Clears any name looked up for an earlier id until the next LostFocus lookup fills it
        ' again.
        txtclientname.Text = ""
    End Sub

    Private Sub txtclientid_LostFocus(sender As Object, e As EventArgs) Handles txtclientid.LostFocus
        Try
            If txtclientid.Text <> "" Then
                Dim client As New Clients
                ' CDbl throws on non-numeric text; the Catch shows that message instead.
                client.GetRecord(CDbl(txtclientid.Text))
                txtclientname.Text = client.ClientData("first_name") & " " & client.ClientData("middle_name") & " " & client.ClientData("last_name")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try
    End Sub

    Public Class GroupData
        Public Property created_on As String
        Public Property parent_client_id As Integer
        Public Property client_id As Integer

    End Class
End Class
