' Collects a new or edited user's office, name, login, phone, active flag and checked roles, and
' validates them in a fixed order. It then serializes them as JSON through MyUserData and sends
' them to the "system_users" resource with JSONRequest. The save button's caption decides whether
' the record is created or updated. On load, the office combo and role list are filled; dragging
' the title bar moves the borderless window.
Imports System.Web.Script.Serialization

Public Class frmcreateuser
    ''' <summary>
    ''' Only read when updating, so whoever opens the form in update mode must set it before saving.
    ''' </summary>
    Public ResourceId As Double
    Private Sub frmcreateuser_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            Dim office As New Offices
            ' "SELECT OFFICE" is the placeholder entry that the save validation rejects.
            office.PopulateCombobox(cbooffices, "SELECT OFFICE")

            Dim role As New SystemRoles
            role.PopulateUserListBox(lstroles, "")

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try

    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click

        Try

            ' Checks stop at the first failure, show its message and focus that field, so only one
            ' problem is reported per click.
            If cbooffices.Text = "" Or cbooffices.Text = "SELECT OFFICE" Then
                MsgBox("Please select an office.", vbCritical, "Validation")
                cbooffices.Focus()
            ElseIf txtfirstname.Text = "" Then
                MsgBox("Please enter the firstname.", vbCritical + vbOKOnly, "Validation")
                txtfirstname.Focus()

            ElseIf txtlastname.Text = "" Then
                MsgBox("Please enter the lastname.", vbCritical + vbOKOnly, "Validation")
                txtlastname.Focus()

            ElseIf txtusername.Text = "" Then
                MsgBox("Please enter a username.", vbCritical + vbOKOnly, "Validation")
                txtusername.Focus()

            ElseIf txtpassword.Text = "" Then
                MsgBox("Please enter a password.", vbCritical + vbOKOnly, "Validation")
                txtpassword.Focus()

            ElseIf txtrepeatpassword.Text = "" Then
                MsgBox("Please repeat the password.", vbCritical + vbOKOnly, "Validation")
                txtrepeatpassword.Focus()

            ElseIf txtpassword.Text <> txtrepeatpassword.Text Then
                MsgBox("Passwords do not match.", vbCritical + vbOKOnly, "Validation")
                txtpassword.Focus()

            ElseIf txtphone.Text = "" Or Not IsNumeric(txtphone.Text) Then
                MsgBox("Please enter the correct phone.", vbCritical + vbOKOnly, "Validation")
                txtphone.Focus()

            Else

                Dim UserData As New MyUserData

                ' The text is converted implicitly to the Integer property; a non-numeric value
                ' throws, and the Catch below shows the error.
                UserData.office_id = cbooffices.SelectedValue.ToString()
                UserData.first_name = txtfirstname.Text
                UserData.last_name = txtlastname.Text
                UserData.username = txtusername.Text
                UserData.pwd = txtpassword.Text
                UserData.email_address = txtemail.Text
                UserData.telephone = txtphone.Text
                ' The active flag travels as the string "Y" or "N", not a Boolean.
                If chkisactive.Checked Then UserData.is_active = "Y" Else UserData.is_active = "N"

                Dim k As Integer
                Dim countChkRoles As Integer = 0

                ' Each checked item's Tag is sent as the role value, not its displayed text.
                For k = 0 To lstroles.Items.Count - 1
                    If lstroles.Items(k).Checked Then
                        UserData.system_roles.Add(lstroles.Items(k).Tag)
                        countChkRoles = countChkRoles + 1
                    End If
                Next

                ' This check runs only after every field check passes, and it returns before
                ' anything is sent.
                If countChkRoles < 1 Then
                    MsgBox("Sorry, a user must belong to at least one role.", vbCritical + vbOKOnly, "Validation")
                    Exit Sub
                End If

                Dim ser As New JavaScriptSerializer
                ' Property names become the JSON keys, for example
                ' {"office_id":3,...,"system_roles":[...],"is_active":"Y"}.
                Dim strserial As String = ser.Serialize(UserData)

                Dim dal As New JSONRequest
                dal.ResourcePath = "system_users"

                ' The "&" is the access-key prefix in the caption. If the caption is neither
                ' value, nothing is sent, but the form still closes and the list refreshes.
                If btnsave.Text = "&SAVE" Then

                    dal.CreateRecord(strserial)
                    MsgBox("The user was created succesfully.", vbInformation, "Success")

                ElseIf btnsave.Text = "&UPDATE" Then

                    dal.UpdateRecord(ResourceId, strserial)
                    MsgBox("The user details were updated succesfully.", vbInformation, "Success")

                End If

                Me.Close()
                ' Reloads the users list on the main form so the saved change appears there.
                frmmain.usrctrlsystemusers.GetRecords()

            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try

    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

#Region "MOVE WINDOW"
    ''' <summary>
    ''' Screen position of the mouse at the previous move event over the title bar.
    ''' </summary>
    Private pos As Point
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove

        If e.Button = MouseButtons.Left Then
            ' Moves the form by the mouse's change since the last event, e.g. pos (100,100) to
            ' (110,105) shifts it 10 right and 5 down.
            Me.Location += MousePosition - pos
        End If
        ' Updated even when no button is held, so the first drag step uses only a small delta.
        pos = MousePosition
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove

        If e.Button = MouseButtons.Left Then
            Me.Location += MousePosition - pos
        End If
        pos = MousePosition
    End Sub
#End Region

    Public Class MyUserData
        Public Property office_id() As Integer
        Public Property first_name() As String
        Public Property last_name() As String
        Public Property username() As String
        Public Property pwd() As String
        Public Property telephone() As String
        Public Property email_address() As String
        ''' <summary>
        ''' Starts as an empty list so the role loop can add to it without a null check.
        ''' </summary>
        Public Property system_roles() As ArrayList = New ArrayList
        Public Property is_active() As String

    End Class

End Class
