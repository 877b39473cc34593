''' <summary>
''' Form that collects a date and narration for a savings account note and sends them as JSON to the
''' "savings_accounts_notes" resource. It creates a new note or updates an existing one, depending
''' on the save button's caption. The caller sets AccountId, and ResourceId when updating, before
''' showing the form. A blank custom date format stands for "no date chosen" until the picker
''' changes. After saving, the main form's savings account control goes back to page 1 and reloads
''' its notes.
''' </summary>
Public Class frmcreatesavingsnotes

    Public AccountId As Integer
    Public ResourceId As Integer

    Private Class NotesData

        Public Property created_on As String
        Public Property narration As String
        Public Property account_id As Integer

    End Class
    Private Sub frmaccountstatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' A single-space format shows the picker empty, and btnsave_Click treats this exact
            ' value as "no date picked".
            txtdate.CustomFormat = " "
            txtdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")

        End Try
    End Sub

    Private Sub txtdate_ValueChanged(sender As Object, e As EventArgs) Handles txtdate.ValueChanged, txtdate.CloseUp
        ' Changing the value or closing the dropdown shows the date and clears the blank marker.
        txtdate.CustomFormat = "dd/MMM/yyyy"
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click

        Try
            If txtdate.CustomFormat = " " Then
                MsgBox("Please select a date.", MsgBoxStyle.Critical, "Validation")
                txtdate.Focus()
            ElseIf txtnarration.Text = "" Then
                MsgBox("Please enter the correct narration.", MsgBoxStyle.Critical, "Validation")
                txtnarration.Focus()
            Else

                Dim NewNote As Object = New Object()
                ' NewNote is typed Object, so the property assignments below are late-bound.
                NewNote = New NotesData()
                NewNote.account_id = AccountId
                ' The date is always sent as yyyy-MM-dd, whatever format the picker displays.
                NewNote.created_on = Format(txtdate.Value, "yyyy-MM-dd")
                NewNote.narration = txtnarration.Text

                Dim js As New System.Web.Script.Serialization.JavaScriptSerializer()
                Dim trans As String = js.Serialize(NewNote)

                Dim js_obj As New JSONRequest
                js_obj.ResourcePath = "savings_accounts_notes"

                ' The caption picks the mode, and "&" marks the access key. Any other caption
                ' sends nothing but still refreshes the notes list.
                If btnsave.Text = "&SAVE" Then
                    js_obj.CreateRecord(trans)
                    btnsave.Enabled = True
                    MsgBox("The note was created succesfully", MsgBoxStyle.Information, "Success")
                    Dispose()
                ElseIf btnsave.Text = "&UPDATE" Then
                    js_obj.UpdateRecord(ResourceId, trans)
                    MsgBox("The note was updated succesfully.", MsgBoxStyle.Information, "Success")
                    Close()
                End If
                ' The refresh runs after Dispose or Close, and the page is reset before ShowNotes.
                With frmmain.usrctrlsavingsaccount
                    .usrctrlpagination.Page = 1
                    .ShowNotes()
                End With
            End If
        Catch ex As Exception
            btnsave.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Dispose()
    End Sub
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Dispose()
    End Sub


End Class
