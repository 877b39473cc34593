''' <summary>
''' Main application window that fills the primary screen's working area and switches between user
''' controls stacked in one place. Each menu button loads data into its control and brings that
''' control to the front. The button then moves the highlighter label level with itself and usually
''' sets the breadcrumb text. The borderless window is dragged, restored, minimised and closed
''' through its own title-bar controls. The three drag handlers share the last mouse position in
''' Pos.
''' </summary>
Public Class frmmain

    ''' <summary>
    ''' Last screen position of the mouse seen by any drag handler, so each MouseMove moves the form
    ''' by the distance since the previous event.
    ''' </summary>
    Private Pos As Point

    Private Sub frmmain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The working area excludes the taskbar, so the form covers the screen without hiding it.
        Location = Screen.PrimaryScreen.WorkingArea.Location

        Height = Screen.PrimaryScreen.WorkingArea.Height
        Width = Screen.PrimaryScreen.WorkingArea.Width
        LoadClients()

    End Sub

    Sub LoadClients()
        Try
            With usrctrlclients
                ' The search box is cleared before defaults and records load, so each return to
                ' Clients starts with an empty search field.
                .txtsearch.Text = ""
                .LoadDefaults()
                .GetRecords()
                .BringToFront()

            End With
            ' The highlighter label marks the active menu entry by sharing that button's Top.
            lblmenuhighlighter.Top = btnclients.Top
            lblnavigation.Text = "Home ➤ Clients"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try

    End Sub

    Private Sub btnclients_Click(sender As Object, e As EventArgs) Handles btnclients.Click
        Try
            LoadClients()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try
    End Sub

    Private Sub btnsettings_Click(sender As Object, e As EventArgs) Handles btnsettings.Click
        Try


            Dim l_SystemPermissions As New SystemPermissions
            ' GetPermission must run before IsAllowed is read. If access is denied, Exit Sub
            ' leaves the current view, highlighter and breadcrumb unchanged.
            l_SystemPermissions.GetPermission(10001)
            If l_SystemPermissions.IsAllowed = False Then
                MsgBox("Permission denied, please contact your administator.", vbCritical, "Access Denied")
                Exit Sub
            End If
            usrctrladmin.BringToFront()
            lblmenuhighlighter.Top = btnsettings.Top
            lblnavigation.Text = "Home ➤ Settings"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try

    End Sub


    Private Sub btnreports_Click(sender As Object, e As EventArgs) Handles btnreports.Click
        Try

            lblmenuhighlighter.Top = btnreports.Top
            lblnavigation.Text = "Home ➤ Report Center"
            usrctrlreportcenter.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
        End Try

    End Sub

    Private Sub btnaccounting_Click(sender As Object, e As EventArgs) Handles btnaccounting.Click
        With usrctrlaccounting
            .LoadDefaults()

        End With


    End Sub

    Private Sub btnexpenses_Click(sender As Object, e As EventArgs) Handles btnexpenses.Click
        With usrctrlexpenses
            ' ResourceType is set before LoadDefaults and GetRecords so that both calls run with
            ' the "EXPENSES" value.
            .ResourceType = "EXPENSES"
            .LoadDefaults()
            .GetRecords()
            lblmenuhighlighter.Top = btnexpenses.Top
        End With


    End Sub

    Private Sub btnaccounts_Click(sender As Object, e As EventArgs) Handles btnaccounts.Click
        Try
            With usrctrlaccounts
                .LoadDefaults()
            End With


            lblmenuhighlighter.Top = btnaccounts.Top
            lblnavigation.Text = "Home ➤ Money ➤ Savings Accounts"
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")

        End Try


    End Sub


    Private Sub btndashboard_Click(sender As Object, e As EventArgs) Handles btndashboard.Click
        usrctrldashboard.BringToFront()
        lblmenuhighlighter.Top = btndashboard.Top
        lblnavigation.Text = "Home"
    End Sub


    Private Sub lblnavigation_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblnavigation.MouseMove
        ' With Pos at (100,100) and the mouse now at (110,95) while the left button is held, the
        ' form shifts by (10,-5). Pos is updated on every move, even without a button pressed, so
        ' a drag starts from the last hovered point.
        If (e.Button = MouseButtons.Left) Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub

    Private Sub pnllogo_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnllogo.MouseMove
        If (e.Button = MouseButtons.Left) Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub
    Private Sub tbltitlebar_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tbltitlebar.MouseMove
        If (e.Button = MouseButtons.Left) Then
            Me.Location += Control.MousePosition - Pos
        End If
        Pos = Control.MousePosition
    End Sub
    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        ' End stops the program at once, without the usual form-closing steps.
        If (MsgBox("Are you sure that you want to close the system?", vbYesNo + vbInformation, "Close the System") = vbYes) Then
            End
        End If


    End Sub

    Private Sub btnrestore_Click(sender As Object, e As EventArgs) Handles btnrestore.Click
        ' The button's own glyph records which size the window has, so this comparison must match
        ' the exact strings assigned in both branches.
        If btnrestore.Text = "🗗" & ChrW(65038) Then
            Location = New Point(0, 0)

            ' The form shrinks to 75 percent of the working area; for example, a height of 1040
            ' becomes 780.
            Height = Screen.PrimaryScreen.WorkingArea.Height * 75 / 100
            Width = Screen.PrimaryScreen.WorkingArea.Width * 75 / 100

            btnrestore.Text = "🗖" & ChrW(65038)
            ' Half of the leftover space centres the form, so (1040 - 780) / 2 puts the top edge
            ' at 130.
            Dim h As Integer = (Screen.PrimaryScreen.WorkingArea.Height - Height) / 2
            Dim w As Integer = (Screen.PrimaryScreen.WorkingArea.Width - Width) / 2
            Location = New Point(w, h)
        Else
            Location = Screen.PrimaryScreen.WorkingArea.Location

            Height = Screen.PrimaryScreen.WorkingArea.Height
            Width = Screen.PrimaryScreen.WorkingArea.Width

            btnrestore.Text = "🗗" & ChrW(65038)

        End If

    End Sub

    Private Sub btnminimize_Click(sender As Object, e As EventArgs) Handles btnminimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub


    Private Sub lblwelcome_DoubleClick(sender As Object, e As EventArgs) Handles lblwelcome.DoubleClick
        ' The password dialog opens modally with this form as its owner.
        frmchangepassword.ShowDialog(Me)

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim balances = New TextBalances
        balances.getBalance()

    End Sub

    Private Sub btnextensions_Click(sender As Object, e As EventArgs) Handles btnextensions.Click
        With usrctrlextensions

            ' ResourceType is set to "MPESA" before loading, the same order the expenses button
            ' uses.
            .ResourceType = "MPESA"
            .LoadDefaults()
            .GetRecords()
            lblmenuhighlighter.Top = btnextensions.Top

        End With
    End Sub
End Class
