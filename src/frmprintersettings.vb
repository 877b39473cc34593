' Lets the user choose a default thermal printer, a receipt print mode and a copy count, and saves
' them to My.Settings. On load, the printer list is filled from the installed printers and preset
' to the saved one. Save checks the three inputs in order, stops at the first failure, then writes
' the settings and closes. Dragging the title panel or label moves the form, and both use pos.
Imports System.Drawing.Printing

Public Class frmprintersettings
    Private pos As Point
    Private Sub frmprintersettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim keyvalue As String
            keyvalue = My.Settings.DefaultThermalPrinter
            Dim installedPrinter As String
            For Each installedPrinter In PrinterSettings.InstalledPrinters
                cboprinters.Items.Add(installedPrinter)
            Next

            ' Setting Text shows the saved name even if that printer is no longer installed.
            cboprinters.Text = keyvalue


        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            ' The "SELECT ..." strings count as unchosen prompts, the same as an empty box.
            If cboprinters.Text = "" Or cboprinters.Text = "SELECT PRINTER" Then
                MsgBox("Please select the correct printer.", vbCritical, "Validation")
                cboprinters.Focus()
                Return
            End If

            If cboprintreceipts.Text = "" Or cboprintreceipts.Text = "SELECT PRINT MODE" Then
                MsgBox("Please select the correct printer.", vbCritical, "Validation")
                cboprintreceipts.Focus()
                Return
            End If

            If txtcopies.Text = "" Or IsNumeric(txtcopies.Text) = False Then
                MsgBox("Please enter a number for the tickets copies.", vbCritical, "Validation")
                txtcopies.Focus()
            Else
                ' Under Mono the combo bindings do not copy a choice into My.Settings, so both
                ' are copied here; the copies box binding does.
                My.Settings.DefaultThermalPrinter = cboprinters.Text
                My.Settings.PrintReceipts = cboprintreceipts.Text
                My.Settings.Save()
                ' The form closes before the success message appears.
                Me.Close()
                MsgBox("Printer settings saved succesfully.", vbInformation, "Success")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub cboprinttickets_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboprintreceipts.SelectedIndexChanged
        ' "NO" forces the copies to 0 and locks the box. Any other mode unlocks it without
        ' restoring the earlier count.
        If cboprintreceipts.Text = "NO" Then
            txtcopies.Text = 0
            txtcopies.Enabled = False
        Else
            txtcopies.Enabled = True
        End If

    End Sub

    Private Sub pnltitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' pos is the screen position of the mouse at the last move event, so a move from
            ' (100,50) to (110,45) shifts the form by (10,-5).
            Me.Location += MousePosition - pos
        End If
        ' pos is updated even when no button is held, so a drag does not jump on its first step.
        pos = MousePosition
    End Sub

    Private Sub lblformtitlebar_MouseMove(sender As Object, e As MouseEventArgs) Handles lblformtitlebar.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' This uses the same pos as the panel handler, so a drag that crosses between the
            ' label and the panel stays smooth.
            Me.Location += MousePosition - pos
        End If
        pos = MousePosition
    End Sub

End Class
