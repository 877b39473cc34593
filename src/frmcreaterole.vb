' Builds a role from the entered name and the Tags of the checked permission items, serializes it
' to JSON and sends it through JSONRequest on the "system_roles" resource path. The save button's
' caption picks the call: "&SAVE" creates a record and then refreshes frmmain's role list, while
' "&UPDATE" updates the record identified by ResourceId. On load, SystemPermissions fills the
' permission list. The title bar panel and label share one stored mouse position, so dragging
' either one moves the form.
Imports System.Data.SqlClient
Imports System.Web.Script.Serialization

Public Class frmcreaterole
    ''' <summary>
    ''' Record id passed to UpdateRecord; it is read only in update mode.
    ''' </summary>
    Public ResourceId As Double

    ''' <summary>
    ''' JavaScriptSerializer uses these property names as the JSON keys, so renaming them changes
    ''' the payload.
    ''' </summary>
    Class MyRoleData
        Public Property system_role_name As String
        Public Property system_permissions As New ArrayList


    End Class

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            'validate form

            If txtrolename.Text = "" Then
                MsgBox("Please enter the correct role name.", vbOKOnly + vbCritical, "Validation")
                txtrolename.Focus()
                Exit Sub
            End If

            Dim roles As New MyRoleData
            roles.system_role_name = txtrolename.Text
            Dim x As Integer
            ' Only checked items add their Tag; with none checked, an empty permissions array is
            ' sent.
            For x = 0 To lstpermissions.Items.Count - 1
                With lstpermissions
                    If .Items(x).Checked = True Then
                        roles.system_permissions.Add(.Items(x).Tag)
                    End If
                End With
            Next
            Dim serializer As New JavaScriptSerializer
            Dim jsonData As String
            jsonData = serializer.Serialize(roles)

            Dim createRole As New JSONRequest
            createRole.ResourcePath = "system_roles"

            ' Any other caption sends nothing and leaves the form open.
            If btnsave.Text = "&SAVE" Then
                createRole.CreateRecord(jsonData)
                ' Reads system_role_id from createRole.JsonObj after the call.
                MsgBox("The record # " & createRole.JsonObj("system_role_id") & " was created succesfully", vbOKOnly + vbInformation, "Success")
                btnsave.Enabled = True

                Me.Close()
                frmmain.usrctrlsystemroles.GetRecords()
            ElseIf btnsave.Text = "&UPDATE" Then

                createRole.UpdateRecord(ResourceId, jsonData)
                MsgBox("The record # " & createRole.JsonObj("system_role_id") & " was updated succesfully.", vbOKOnly + vbInformation, "Success")
                Me.Close()
            End If
        Catch ex As Exception
            ' Any failure, including the request, shows its message and leaves the form open for
            ' another try.
            btnsave.Enabled = True
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error")
        End Try

    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub frmcreaterole_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim permissions As New SystemPermissions
        permissions.PopulateLstBox(lstpermissions)
    End Sub
    ''' <summary>
    ''' Last screen mouse position, shared by both title bar handlers.
    ''' </summary>
    Dim pos As Point
    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Moves the form by the change since the last event: going from (100,100) to (105,98)
            ' shifts it by (5,-2).
            Me.Location += Control.MousePosition - pos
        End If
        ' Updated on every move, even with no button down, so a drag starts from a fresh position
        ' and the form does not jump.
        pos = Control.MousePosition
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location += Control.MousePosition - pos
        End If
        pos = Control.MousePosition
    End Sub
End Class
