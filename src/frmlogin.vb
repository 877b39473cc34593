''' <summary>
''' Login form for the application. It checks that a username and password were entered, sends them
''' through a JSONRequest to the "authentications" resource, and copies company and user fields from
''' the response into GlobalVariables and a multi-line ReportHeader. It then stores the token
''' Base64-encoded, hides itself and shows frmmain. Each text box has a placeholder control over it:
''' TextChanged shows or hides the placeholder, and the placeholder's GotFocus passes focus to the
''' real box. The title bar panel and label share pos to drag the window.
''' </summary>
Public Class frmlogin
    ''' <summary>
    ''' Last screen mouse position seen by either title-bar MouseMove handler; each drag step moves
    ''' the form by the offset from this point.
    ''' </summary>
    Private pos As Point
    ''' <summary>
    ''' Holds a username and password with property names username and pwd.
    ''' </summary>
    Public Class MyLoginData
        Public Property username() As String
        Public Property pwd() As String
    End Class

    ''' <summary>
    ''' Makes the placeholders match whatever text the boxes already hold when the form loads, using
    ''' the same test as the TextChanged handlers.
    ''' </summary>
    Private Sub frmlogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ActiveControl = txtusername

        If txtpassword.Text <> "" Then
            txtpasswordplaceholder.Visible = False
        Else
            txtpasswordplaceholder.Visible = True
        End If

        If txtusername.Text <> "" Then
            txtusernameplaceholder.Visible = False
        Else
            txtusernameplaceholder.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        End
    End Sub

    Private Sub btnsignin_Click(sender As Object, e As EventArgs) Handles btnsignin.Click
        Login()
    End Sub


    ''' <summary>
    ''' Shared by the sign-in button and the Enter key in the password box.
    ''' </summary>
    Sub Login()

        Try
            ' The password is checked only when the username is filled, so at most one message
            ' appears and focus goes to the first empty box.
            If txtusername.Text = "" Then
                MsgBox("Please enter the correct username.", vbCritical + vbOKOnly, "Validation Error")
                txtusername.Focus()
                Exit Sub
            Else
                If txtpassword.Text = "" Then
                    MsgBox("Please enter the correct password.", vbCritical + vbOKOnly, "Validation Error")
                    txtpassword.Focus()
                    Exit Sub
                End If
            End If

            ' The button is re-enabled only in the Catch; on success the form is hidden instead.
            btnsignin.Enabled = False

            Dim data As New MyLoginData()
            data.username = txtusername.Text
            data.pwd = txtpassword.Text

            ' payload: json object
            Dim js As New System.Web.Script.Serialization.JavaScriptSerializer()
            Dim json As String = js.Serialize(data)


            'Create json request object
            Dim robj As New JSONRequest
            robj.ResourcePath = "authentications"
            ' Any exception from this request or from the response reads below goes to the Catch,
            ' which shows its message.
            robj.Login(txtusername.Text, txtpassword.Text)

            My.Settings.Save()

            GlobalVariables.CompanyName = robj.JsonObj("company_details")("company_name")
            GlobalVariables.CompanyAddressLine1 = robj.JsonObj("company_details")("address_line_1")
            GlobalVariables.CompanyAddressLine2 = robj.JsonObj("company_details")("address_line_2")
            GlobalVariables.CompanyCity = robj.JsonObj("company_details")("city")
            GlobalVariables.CompanyZip = robj.JsonObj("company_details")("zip")
            GlobalVariables.CompanyTelephone = robj.JsonObj("company_details")("telephone")
            GlobalVariables.CompanyEmail = robj.JsonObj("company_details")("email_address")
            ' Joins the first and last names with one space, e.g. "Ann" and "Lee" give "Ann Lee".
            GlobalVariables.UserFullName = robj.JsonObj("first_name") & " " & robj.JsonObj("last_name")
            GlobalVariables.UserOfficeName = robj.JsonObj("office_name")
            GlobalVariables.UserId = robj.JsonObj("user_id")
            ReportHeader = robj.JsonObj("company_details")("company_name")
            ' The header is built line by line: company name, then both address lines separated by
            ' a space, then "city, state zip", then telephone, then email.
            ReportHeader = ReportHeader & Environment.NewLine & robj.JsonObj("company_details")("address_line_1") & " " & robj.JsonObj("company_details")("address_line_2")
            ReportHeader = ReportHeader & Environment.NewLine & robj.JsonObj("company_details")("city") & ", " & robj.JsonObj("company_details")("state") & " " & robj.JsonObj("company_details")("zip")
            ReportHeader = ReportHeader & Environment.NewLine & robj.JsonObj("company_details")("telephone")
            ReportHeader = ReportHeader & Environment.NewLine & robj.JsonObj("company_details")("email_address")
            ' The token's UTF-8 bytes are Base64-encoded before being stored.
            AuthenticationCredentials = Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(robj.JsonObj("token")))
            ' The form is hidden, not closed, and frmmain's labels are filled after it is shown.
            Me.Hide()
            frmmain.Show()
            frmmain.lblwelcome.Text = "Hello, " & GlobalVariables.UserFullName
            frmmain.lblcompanyname.Text = robj.JsonObj("company_details")("company_name")

        Catch ex As Exception
            btnsignin.Enabled = True
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    Private Sub txtusernameplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtusernameplaceholder.GotFocus
        txtusername.Focus()
    End Sub

    Private Sub txtpasswordplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtpasswordplaceholder.GotFocus
        txtpassword.Focus()
    End Sub

    Private Sub txtusername_TextChanged(sender As Object, e As EventArgs) Handles txtusername.TextChanged
        If txtusername.Text <> "" Then
            txtusernameplaceholder.Visible = False
        Else
            txtusernameplaceholder.Visible = True
        End If
    End Sub

    Private Sub txtpassword_TextChanged(sender As Object, e As EventArgs) Handles txtpassword.TextChanged
        If txtpassword.Text <> "" Then
            txtpasswordplaceholder.Visible = False
        Else
            txtpasswordplaceholder.Visible = True
        End If
    End Sub

    Private Sub txtusername_KeyDown(sender As Object, e As KeyEventArgs) Handles txtusername.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtpassword.Focus()
        End If
    End Sub

    Private Sub txtpassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtpassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            Login()
        End If
    End Sub


    ''' <summary>
    ''' While the left button is held, the form moves by the mouse's movement since the last event.
    ''' For example, pos (100,100) and mouse (105,98) shift it by (5,-2). pos is updated on every
    ''' move, button or not, so a new drag starts from a fresh point.
    ''' </summary>
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = MouseButtons.Left Then
            Me.Location += Control.MousePosition - pos
        End If
        pos = Control.MousePosition
    End Sub

    ''' <summary>
    ''' Same drag logic as the panel, sharing pos, so dragging works across both controls.
    ''' </summary>
    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = MouseButtons.Left Then
            Me.Location += Control.MousePosition - pos
        End If
        pos = Control.MousePosition
    End Sub

    ''' <summary>
    ''' Passes focus from the placeholder to the server URL box, like the other placeholders.
    ''' </summary>
    Private Sub txtserverurlplaceholder_GotFocus(sender As Object, e As EventArgs) Handles txtserverurlplaceholder.GotFocus
        txtserverurl.Focus()
    End Sub

    Private Sub txtserverurl_TextChanged(sender As Object, e As EventArgs) Handles txtserverurl.TextChanged
        If txtserverurl.Text <> "" Then
            txtserverurlplaceholder.Visible = False
        Else
            txtserverurlplaceholder.Visible = True
        End If
    End Sub

End Class
