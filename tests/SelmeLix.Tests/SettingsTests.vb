Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>The Settings screen (frmmain → Settings) and its tiles: company profile, offices, system
''' roles, system users, resource monitoring, and the signed-in user's own password.</summary>
Public Class SettingsTests

    ' ---- helpers ----

    Private Shared Function Unique(prefix As String) As String
        ' Builds a short name that will not clash with earlier runs from the prefix plus the first
        ' 8 hex digits of a new GUID in upper case, for example "BR " becomes "BR 3F2A9C1B", so
        ' that searches can find exactly the one record a test created.
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>
    ''' Calls a private instance event handler by name through reflection, with the target itself as
    ''' sender; if no such method exists, GetMethod returns Nothing and the call fails with a
    ''' NullReferenceException.
    ''' </summary>
    Private Shared Sub Invoke(target As Object, handler As String, e As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    ''' <summary>Settings menu button, then a tile's label (the picture runs the same code).</summary>
    Private Shared Sub Tile(handler As String)
        ' Signing in first means every tile starts from a signed-in main window, and the Settings
        ' button must be pressed before the handler so that the admin control is the screen the
        ' tile is opened from.
        Ui.SignIn()
        Ui.Run(Sub()
                   Ui.App.frmmain.btnsettings.PerformClick()
                   Invoke(Ui.App.frmmain.usrctrladmin, handler, EventArgs.Empty)
               End Sub)
    End Sub

    ''' <summary>Rows of a list as "col0|col1|...".</summary>
    Private Shared Function Rows(list As Func(Of ListView)) As List(Of String)
        ' Each row becomes its text columns joined by "|", for example "BR 3F2A9C1B|BRANCH
        ' OFFICE|BOX 9|0511234567", so whole rows can be compared as strings; an empty list gives
        ' an empty List.
        Return Ui.Read(Function() list().Items.Cast(Of ListViewItem)().
            Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToList())
    End Function

    ''' <summary>Types into a list screen's search box and presses Enter.</summary>
    Private Shared Sub Search(screen As UserControl, box As TextBox, text As String)
        ' Only the KeyDown handler with Enter runs the search; setting the text alone is not what
        ' these tests rely on to refresh the list.
        Ui.Run(Sub()
                   box.Text = text
                   Invoke(screen, "txtsearch_KeyDown", New KeyEventArgs(Keys.Enter))
               End Sub)
    End Sub

    ''' <summary>Selects the row whose first column is text, then clicks a context-menu item.</summary>
    Private Shared Sub RowMenu(list As ListView, text As String, item As ToolStripMenuItem)
        ' Every row is set, so exactly the rows whose first column equals text end up selected and
        ' any earlier selection is cleared; if no row matches, the menu item is still clicked with
        ' nothing selected.
        Ui.Run(Sub()
                   list.Focus()
                   For Each i As ListViewItem In list.Items
                       i.Selected = (i.Text = text)
                   Next
                   item.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Opens a modal create form with its ADD button, fills it and saves; returns the messages shown.</summary>
    Private Shared Function CreateWith(add As Func(Of Button), form As Func(Of Form), fill As Action) As List(Of String)
        ' The message count is taken before the form opens, so that only messages raised by this
        ' create are returned.
        Dim n = Ui.Messages.Count
        ' The click is posted and not run, because the ADD button opens a modal form that stays
        ' open until fill saves or closes it; the test then waits for the form to be visible
        ' before filling it.
        Ui.Post(Sub() add().PerformClick())
        Ui.WaitUntil(Function() form().Visible)
        Ui.Run(fill)
        ' fill must end with the form closed, either by a successful save or by an explicit Close,
        ' or this wait does not finish.
        Ui.WaitClosed(form)
        Return Ui.Messages.Skip(n).ToList()
    End Function

    Private Shared Function NewOffice() As String
        ' Returns the office name that was created, which the office tests later use as the search
        ' text and as the first column of the row.
        Dim name = Unique("BR ")
        Tile("lbloffices_Click")
        Dim shown = CreateWith(Function() Ui.App.frmmain.usrctrloffices.btnadd, Function() Ui.App.frmcreateoffice,
            Sub()
                With Ui.App.frmcreateoffice
                    .txtofficename.Text = name
                    .txtaddressline1.Text = "BOX 9"
                    .txtstate.Text = "NAKURU"
                    .txttown.Text = "NAKURU"
                    .txtpostcode.Text = "20100"
                    .txtphone.Text = "0511234567"
                    .cbocountries.Text = "KENYA"
                    .btnsave.PerformClick()
                End With
            End Sub)
        ' Joining with ";" and anchoring the pattern makes the check fail if any other message was
        ' shown besides the single success message.
        Assert.Matches("^Success: The office # \d+ was created succesfully$", String.Join(";", shown))
        Return name
    End Function

    Private Shared Function NewRole(permissions As String()) As String
        Dim name = Unique("ROLE ")
        Tile("lblsystemroles_Click")
        Dim shown = CreateWith(Function() Ui.App.frmmain.usrctrlsystemroles.btnadd, Function() Ui.App.frmcreaterole,
            Sub()
                With Ui.App.frmcreaterole
                    .txtrolename.Text = name
                    For Each i As ListViewItem In .lstpermissions.Items
                        ' Exactly the listed permissions end up ticked and all others are cleared,
                        ' so an empty array creates a role with no permissions.
                        i.Checked = permissions.Contains(i.Text)
                    Next
                    .btnsave.PerformClick()
                End With
            End Sub)
        Assert.Matches("^Success: The record # \d+ was created succesfully$", String.Join(";", shown))
        Return name
    End Function

    ''' <summary>A new active user in HEAD OFFICE holding one role; password "pass1234".</summary>
    Private Shared Function NewUser(role As String) As String
        ' The username is the unique value in lower case, for example "u3f2a9c1b", which
        ' LoginTests.SignInAs then uses to sign in.
        Dim name = Unique("u").ToLower()
        Tile("lblsystemusers_Click")
        Dim shown = CreateWith(Function() Ui.App.frmmain.usrctrlsystemusers.btnadd, Function() Ui.App.frmcreateuser,
            Sub()
                With Ui.App.frmcreateuser
                    .cbooffices.Text = "HEAD OFFICE"
                    .txtfirstname.Text = "JANE"
                    .txtlastname.Text = "WANJIKU"
                    .txtusername.Text = name
                    .txtpassword.Text = "pass1234"
                    .txtrepeatpassword.Text = "pass1234"
                    .txtemail.Text = "jane@example.org"
                    .txtphone.Text = "0722000111"
                    .chkisactive.Checked = True
                    For Each i As ListViewItem In .lstroles.Items
                        ' Only the one role whose text matches is ticked; a role name missing from
                        ' the list would leave the user with none.
                        i.Checked = (i.Text = role)
                    Next
                    .btnsave.PerformClick()
                End With
            End Sub)
        ' Compared as a one-element sequence, so any extra message shown during the create fails
        ' the test.
        Assert.Equal({"Success: The user was created succesfully."}, shown)
        Return name
    End Function

    ''' <summary>frmmain's welcome label → frmchangepassword; fills it and saves; returns the box shown.</summary>
    Private Shared Function ChangePassword(old As String, [new] As String) As String
        Dim n = Ui.Messages.Count
        ' Double-clicking the welcome label opens the change-password form, which is modal, so the
        ' call is posted and the form's visibility is awaited.
        Ui.Post(Sub() Invoke(Ui.App.frmmain, "lblwelcome_DoubleClick", EventArgs.Empty))
        Ui.WaitUntil(Function() Ui.App.frmchangepassword.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmchangepassword
                       .txtoldpassword.Text = old
                       .txtnewpassword.Text = [new]
                       .txtconfirmnewpassword.Text = [new]
                       .btnsave.PerformClick()
                       ' A refused save leaves the form open, so CANCEL closes it; without this,
                       ' WaitClosed would not return after a wrong old password.
                       If .Visible Then .btncancel.PerformClick()
                   End With
               End Sub)
        Ui.WaitClosed(Function() Ui.App.frmchangepassword)
        ' All messages from this attempt are returned joined by ";", so a caller comparing against
        ' one message also checks that no other was shown.
        Return String.Join(";", Ui.Messages.Skip(n))
    End Function

    ' ---- sign-in related ----

    <Fact>
    Public Sub ChangeOwnPassword()
        ' The Finally block puts the original password back, because the other tests sign in with
        ' Ui.Password and would fail if it stayed changed.
        Ui.SignIn()
        Assert.Equal("Error: The current password is not correct.", ChangePassword("not-my-password", "Secret#9"))
        Try
            Assert.Equal("Success: The password was updated.", ChangePassword(Ui.Password, "Secret#9"))
            LoginTests.SignInAs(Ui.UserName, Ui.Password)
            ' After the change, the old password must be refused with the standard login error.
            Assert.Equal("Error: The username or password is incorrect.", Ui.LastMessage())
            Dim n = Ui.Messages.Count
            LoginTests.SignInAs(Ui.UserName, "Secret#9")
            ' A sign-in that adds no message and leaves the login form hidden is taken as success
            ' with the new password.
            Assert.Equal(n, Ui.Messages.Count)
            Assert.False(Ui.Read(Function() Ui.App.frmlogin.Visible))
        Finally
            ' Signing in with the new password before changing it back means the restore works
            ' even if an assertion failed while signed out.
            LoginTests.SignInAs(Ui.UserName, "Secret#9")
            ChangePassword("Secret#9", Ui.Password)
            LoginTests.SignInAs(Ui.UserName, Ui.Password)
        End Try
        ' Checked after the Finally block, so it also confirms that the restored password signs
        ' the administrator back in.
        Assert.Equal("Hello, SYSTEM ADMINISTRATOR", Ui.Read(Function() Ui.App.frmmain.lblwelcome.Text))
    End Sub

    ''' <summary>
    ''' Runs once for a refused change and once for a successful change to the same password, and
    ''' after each one reopens the form to show that no earlier text was kept.
    ''' </summary>
    <Fact>
    Public Sub ChangePasswordOpensEmpty()
        Ui.SignIn()
        ' Once refused and closed with CANCEL, once changed (to the same password).
        For Each old In {"not-my-password", Ui.Password}
            ChangePassword(old, Ui.Password)
            Ui.Post(Sub() Invoke(Ui.App.frmmain, "lblwelcome_DoubleClick", EventArgs.Empty))
            Ui.WaitUntil(Function() Ui.App.frmchangepassword.Visible)
            ' All three boxes are joined, so an empty result means each box is empty; they are
            ' read before CANCEL closes the form.
            Dim typed = Ui.Read(Function() Ui.App.frmchangepassword.txtoldpassword.Text & Ui.App.frmchangepassword.txtnewpassword.Text & Ui.App.frmchangepassword.txtconfirmnewpassword.Text)
            Ui.Run(Sub() Ui.App.frmchangepassword.btncancel.PerformClick())
            Ui.WaitClosed(Function() Ui.App.frmchangepassword)
            Assert.Equal("", typed)
        Next
    End Sub

    ''' <summary>
    ''' Index 0 in pnlbody's child order is taken as the screen on top, so the admin control is
    ''' expected to be the one in front after Settings is pressed.
    ''' </summary>
    <Fact>
    Public Sub OpenSettings()
        Ui.SignIn()
        Ui.Run(Sub() Ui.App.frmmain.btnsettings.PerformClick())
        Assert.Equal("Home ➤ Settings", Ui.Read(Function() Ui.App.frmmain.lblnavigation.Text))
        Assert.True(Ui.Read(Function() Ui.App.frmmain.pnlbody.Controls.GetChildIndex(Ui.App.frmmain.usrctrladmin) = 0))
    End Sub

    <Fact>
    Public Sub SettingsAreRefusedToARoleWithoutThePermission()
        ' The role holds only BACKDATE TRANSACTIONS, so the new user lacks any permission to open
        ' Settings.
        Dim user = NewUser(NewRole({"BACKDATE TRANSACTIONS"}))
        ' Clients is opened first so that the navigation text has a known value that must stay
        ' unchanged when Settings is refused.
        Ui.Run(Sub() Ui.App.frmmain.btnclients.PerformClick())
        Try
            LoginTests.SignInAs(user, "pass1234")
            Assert.Equal("Hello, JANE WANJIKU", Ui.Read(Function() Ui.App.frmmain.lblwelcome.Text))
            Ui.Run(Sub() Ui.App.frmmain.btnsettings.PerformClick())
            Assert.Equal("Access Denied: Permission denied, please contact your administator.", Ui.LastMessage())
            Assert.Equal("Home ➤ Clients", Ui.Read(Function() Ui.App.frmmain.lblnavigation.Text))
        Finally
            ' Always signs the administrator back in, so tests that run after this one do not stay
            ' signed in as the restricted user.
            LoginTests.SignInAs(Ui.UserName, Ui.Password)
        End Try
    End Sub

    ' ---- company profile ----

    <Fact>
    Public Sub CompanyProfileViewAndUpdate()
        ' Changes only the phone number, checks that it was saved, then checks that an empty email
        ' is refused; the original phone is saved first and put back in Finally.
        Tile("lblcompanydetails_Click")
        Ui.WaitUntil(Function() Ui.App.frmcompanydetails.Visible)
        Dim shown = Ui.Read(Function() Ui.App.frmcompanydetails.txtcompanyname.Text & "|" & Ui.App.frmcompanydetails.txttown.Text &
                                       "|" & Ui.App.frmcompanydetails.cbocountries.Text)
        Assert.Equal("UMOJA SAVINGS AND CREDIT SOCIETY|NAIROBI|KENYA", shown)
        Dim phone = Ui.Read(Function() Ui.App.frmcompanydetails.txtphone.Text)
        Try
            Ui.Run(Sub()
                       Ui.App.frmcompanydetails.txtphone.Text = "0733999888"
                       Ui.App.frmcompanydetails.btnsave.PerformClick()
                   End Sub)
            Assert.Equal("Success: The company details have been updated succesfully.", Ui.LastMessage())
            ' A successful save closes the company details form, so it must be opened again
            ' through the tile to read back the stored value.
            Assert.False(Ui.Read(Function() Ui.App.frmcompanydetails.Visible))
            Tile("lblcompanydetails_Click")
            Assert.Equal("0733999888", Ui.Read(Function() Ui.App.frmcompanydetails.txtphone.Text))
            Ui.Run(Sub()
                       Ui.App.frmcompanydetails.txtemailaddress.Text = ""
                       Ui.App.frmcompanydetails.btnsave.PerformClick()
                   End Sub)
            Assert.Equal("Validation: Please enter the correct email address.", Ui.LastMessage())
        Finally
            ' After the refused save the form is still open, so it is closed before the tile
            ' reopens it with the stored values for the restore.
            Ui.Run(Sub() Ui.App.frmcompanydetails.Close())
            Tile("lblcompanydetails_Click")
            Ui.Run(Sub()
                       Ui.App.frmcompanydetails.txtphone.Text = phone
                       Ui.App.frmcompanydetails.btnsave.PerformClick()
                   End Sub)
        End Try
    End Sub

    ' ---- offices ----

    <Fact>
    Public Sub OfficesCreateListSearchAndFilter()
        ' Shows that the search text and the office-type filter apply together: the new branch is
        ' hidden under HEAD OFFICE and shown again under BRANCH OFFICE.
        Dim name = NewOffice()
        Dim screen = Ui.Read(Function() Ui.App.frmmain.usrctrloffices)
        Dim offices = Function() screen.lstrecords
        Search(screen, screen.txtsearch, name)
        Assert.Equal({name & "|BRANCH OFFICE|BOX 9|0511234567"}, Rows(offices))
        Ui.Run(Sub() screen.cboofficetype.Text = "HEAD OFFICE")
        Assert.Empty(Rows(offices))
        Ui.Run(Sub() screen.cboofficetype.Text = "BRANCH OFFICE")
        Assert.Equal({name & "|BRANCH OFFICE|BOX 9|0511234567"}, Rows(offices))
        ' With the search text cleared, every row shown must still be a branch, because the BRANCH
        ' OFFICE filter is still selected.
        Ui.Run(Sub() screen.txtsearch.Text = "")
        Assert.All(Rows(offices), Sub(r) Assert.Contains("|BRANCH OFFICE|", r))
        Ui.Run(Sub() screen.cboofficetype.Text = "HEAD OFFICE")
        ' The seeded data is expected to hold exactly one head office, with this address and
        ' phone.
        Assert.Equal({"HEAD OFFICE|HEAD OFFICE|MOI AVENUE|0200000000"}, Rows(offices))
        Ui.Run(Sub() screen.cboofficetype.Text = "ALL TYPES")
        ' The page label must read "Page 1 of N", where N is the pagination control's own
        ' TotalPages.
        Assert.Equal("Page 1 of " & Ui.Read(Function() screen.usrctrlpagination.TotalPages), Ui.Read(Function() screen.usrctrlpagination.lblnavigation.Text))
    End Sub

    <Fact>
    Public Sub OfficeNeedsAnAddress()
        Tile("lbloffices_Click")
        Dim shown = CreateWith(Function() Ui.App.frmmain.usrctrloffices.btnadd, Function() Ui.App.frmcreateoffice,
            Sub()
                With Ui.App.frmcreateoffice
                    .txtofficename.Text = Unique("BR ")
                    .btnsave.PerformClick()
                    .Close()
                End With
            End Sub)
        Assert.Equal({"Validation: Please select the correct address."}, shown)
    End Sub

    <Fact>
    Public Sub OfficeEdit()
        Dim name = NewOffice()
        Dim screen = Ui.Read(Function() Ui.App.frmmain.usrctrloffices)
        Search(screen, screen.txtsearch, name)
        RowMenu(screen.lstrecords, name, screen.mnueditrecord)
        ' The edit form must have the update title, a locked office name and the town that
        ' NewOffice entered, so it is shown as loaded from the saved office.
        Assert.Equal("Update Office|False|NAKURU", Ui.Read(Function() Ui.App.frmcreateoffice.lblformtitlebar.Text & "|" &
                                                    Ui.App.frmcreateoffice.txtofficename.Enabled & "|" & Ui.App.frmcreateoffice.txttown.Text))
        Ui.Run(Sub()
                   Ui.App.frmcreateoffice.txtaddressline1.Text = "BOX 77"
                   Ui.App.frmcreateoffice.txtphone.Text = "0519999999"
                   Ui.App.frmcreateoffice.btnsave.PerformClick()
               End Sub)
        Assert.Matches("^Success: The office # \d+ was updated succesfully\.$", Ui.LastMessage())
        ' The list still holds the earlier search for the name, so the edited row appears without
        ' searching again.
        Assert.Equal({name & "|BRANCH OFFICE|BOX 77|0519999999"}, Rows(Function() screen.lstrecords))
    End Sub

    <Fact>
    Public Sub OfficeDelete()
        Dim name = NewOffice()
        Dim screen = Ui.Read(Function() Ui.App.frmmain.usrctrloffices)
        Search(screen, screen.txtsearch, name)
        RowMenu(screen.lstrecords, name, screen.mnudeleterecord)
        ' The second-to-last message is the delete confirmation and the last one is the result.
        Assert.Equal("Confirm: Are you sure that you want to delete the record?", Ui.Messages(Ui.Messages.Count - 2))
        Assert.EndsWith("Success: The resource was deleted.", Ui.LastMessage())
        Assert.Empty(Rows(Function() screen.lstrecords))
        Search(screen, screen.txtsearch, "HEAD OFFICE")
        ' The same delete path on the head office must be refused with its own error.
        RowMenu(screen.lstrecords, "HEAD OFFICE", screen.mnudeleterecord)
        Assert.Equal("Error: The head office can not be deleted.", Ui.LastMessage())
    End Sub

    ' ---- system roles ----

    <Fact>
    Public Sub RolesCreateWithPermissionsAndList()
        ' The role is created with two permissions, then opened for edit to check that exactly
        ' those two come back ticked.
        Dim name = NewRole({"OPEN SETTINGS", "LOAN OFFICER"})
        Dim screen = Ui.Read(Function() Ui.App.frmmain.usrctrlsystemroles)
        Assert.Equal("Home ➤ System Roles", Ui.Read(Function() Ui.App.frmmain.lblnavigation.Text))
        Search(screen, screen.txtsearch, name)
        ' The second column is the number of users holding the role: 0 for a new role, and 1 once
        ' a user is created with it, as RoleDeleteOnlyWhenNoUserHoldsIt shows.
        Assert.Equal({name & "|0"}, Rows(Function() screen.lstrecords))
        RowMenu(screen.lstrecords, name, screen.mnueditrecord)
        ' The ticked names are sorted so the comparison does not depend on the order of the
        ' permission list.
        Dim ticked = Ui.Read(Function() Ui.App.frmcreaterole.lstpermissions.Items.Cast(Of ListViewItem)().
                                 Where(Function(i) i.Checked).Select(Function(i) i.Text).OrderBy(Function(t) t).ToList())
        Ui.Run(Sub() Ui.App.frmcreaterole.Close())
        Assert.Equal({"LOAN OFFICER", "OPEN SETTINGS"}, ticked)
    End Sub

    <Fact>
    Public Sub RoleEdit()
        Dim name = NewRole({"OPEN SETTINGS"})
        Dim screen = Ui.Read(Function() Ui.App.frmmain.usrctrlsystemroles)
        Search(screen, screen.txtsearch, name)
        RowMenu(screen.lstrecords, name, screen.mnueditrecord)
        Ui.Run(Sub()
                   With Ui.App.frmcreaterole
                       ' Renames the role and replaces its permissions with BACKDATE TRANSACTIONS
                       ' alone, which also unticks OPEN SETTINGS.
                       .txtrolename.Text = name & " X"
                       For Each i As ListViewItem In .lstpermissions.Items
                           i.Checked = (i.Text = "BACKDATE TRANSACTIONS")
                       Next
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Matches("^Success: The record # \d+ was updated succesfully\.$", Ui.LastMessage())
        ' Searching for the old name still finds the role, because the new name starts with it.
        Search(screen, screen.txtsearch, name)
        Assert.Equal({name & " X|0"}, Rows(Function() screen.lstrecords))
        RowMenu(screen.lstrecords, name & " X", screen.mnueditrecord)
        Dim ticked = Ui.Read(Function() Ui.App.frmcreaterole.lstpermissions.Items.Cast(Of ListViewItem)().
                                 Where(Function(i) i.Checked).Select(Function(i) i.Text).ToList())
        Ui.Run(Sub() Ui.App.frmcreaterole.Close())
        Assert.Equal({"BACKDATE TRANSACTIONS"}, ticked)
    End Sub

    <Fact>
    Public Sub RoleDeleteOnlyWhenNoUserHoldsIt()
        ' Both roles have no permissions; only held gets a user, so the two delete outcomes differ
        ' only by whether a user holds the role.
        Dim free = NewRole({})
        Dim held = NewRole({})
        NewUser(held)
        Tile("lblsystemroles_Click")
        Dim screen = Ui.Read(Function() Ui.App.frmmain.usrctrlsystemroles)
        Search(screen, screen.txtsearch, held)
        Assert.Equal({held & "|1"}, Rows(Function() screen.lstrecords))
        RowMenu(screen.lstrecords, held, screen.mnudeleterecord)
        Assert.Equal("Error: The role can not be deleted because users still hold it.", Ui.LastMessage())
        Search(screen, screen.txtsearch, free)
        RowMenu(screen.lstrecords, free, screen.mnudeleterecord)
        Assert.EndsWith("Success: The resource was deleted", Ui.LastMessage())
        ' The list is still filtered on the deleted role's name, so an empty list shows it is
        ' gone.
        Assert.Empty(Rows(Function() screen.lstrecords))
    End Sub

    ' ---- system users ----

    <Fact>
    Public Sub UsersCreateAndList()
        Dim user = NewUser("ADMINISTRATOR")
        Dim screen = Ui.Read(Function() Ui.App.frmmain.usrctrlsystemusers)
        Assert.Equal("Home ➤ System Users", Ui.Read(Function() Ui.App.frmmain.lblnavigation.Text))
        Search(screen, screen.txtsearch, "admin")
        ' Contains is used because a search for "admin" may return more rows than the seeded
        ' administrator.
        Assert.Contains("admin|HEAD OFFICE|SYSTEM ADMINISTRATOR|0700000000|Y", Rows(Function() screen.lstrecords))
        Search(screen, screen.txtsearch, user)
        Assert.Equal({user & "|HEAD OFFICE|JANE WANJIKU|0722000111|Y"}, Rows(Function() screen.lstrecords))
    End Sub

    <Fact>
    Public Sub UserEditKeepsThePassword()
        Dim user = NewUser("ADMINISTRATOR")
        Dim screen = Ui.Read(Function() Ui.App.frmmain.usrctrlsystemusers)
        Search(screen, screen.txtsearch, user)
        RowMenu(screen.lstrecords, user, screen.mnueditrecord)
        ' In edit mode the username box is disabled, so the username cannot be changed.
        Assert.Equal("Update System User|False", Ui.Read(Function() Ui.App.frmcreateuser.lblformtitlebar.Text & "|" & Ui.App.frmcreateuser.txtusername.Enabled))
        Ui.Run(Sub()
                   Ui.App.frmcreateuser.txtlastname.Text = "OTIENO"
                   Ui.App.frmcreateuser.txtphone.Text = "0711222333"
                   Ui.App.frmcreateuser.btnsave.PerformClick()
               End Sub)
        Assert.Equal("Success: The user details were updated succesfully.", Ui.LastMessage())
        ' The third column is the first name and last name together, so the new last name shows as
        ' "JANE OTIENO".
        Assert.Equal({user & "|HEAD OFFICE|JANE OTIENO|0711222333|Y"}, Rows(Function() screen.lstrecords))
        Try
            ' Signing in with the password set at creation shows that saving the edit left the
            ' password unchanged.
            LoginTests.SignInAs(user, "pass1234")
            Assert.Equal("Hello, JANE OTIENO", Ui.Read(Function() Ui.App.frmmain.lblwelcome.Text))
        Finally
            LoginTests.SignInAs(Ui.UserName, Ui.Password)
        End Try
    End Sub

    <Fact>
    Public Sub UserDelete()
        Dim user = NewUser("ADMINISTRATOR")
        Dim screen = Ui.Read(Function() Ui.App.frmmain.usrctrlsystemusers)
        Search(screen, screen.txtsearch, user)
        RowMenu(screen.lstrecords, user, screen.mnudeleterecord)
        ' Here the confirmation is the last message; the empty list and the failed sign-in show
        ' that the delete took place.
        Assert.Equal("Confirm: Are you sure that you want to delete the record?", Ui.LastMessage())
        Assert.Empty(Rows(Function() screen.lstrecords))
        LoginTests.SignInAs(user, "pass1234")
        Assert.Equal("Error: The username or password is incorrect.", Ui.LastMessage())
        LoginTests.SignInAs(Ui.UserName, Ui.Password)
    End Sub

    ' ---- resource monitoring ----

    <Fact>
    Public Sub ResourceMonitoringShowsThisMachine()
        ' Compares each value on the monitoring screen with the same value read directly from this
        ' Linux machine, with tolerances for values that change between reads.
        Tile("lblsystemresources_Click_1")
        Dim c = Ui.Read(Function() Ui.App.frmmain.usrctrlserverresources)
        Assert.Equal("Home ➤ Server Resources", Ui.Read(Function() Ui.App.frmmain.lblnavigation.Text))
        Dim disk As New DriveInfo("/")
        ' The used share of the root drive in percent, for example total 100 GB with 25 GB free
        ' gives 75.0.
        Dim used = (disk.TotalSize - disk.TotalFreeSpace) * 100.0 / disk.TotalSize
        ' The allowed range is one below the floor to one above the ceiling, for example 75.4
        ' gives 74 to 77, which allows for rounding and small disk changes.
        Assert.InRange(Ui.Read(Function() c.prgdisk.Value), CInt(Math.Floor(used)) - 1, CInt(Math.Ceiling(used)) + 1)
        ' Sizes are in decimal GB rounded to two places, for example 256060514304 bytes gives
        ' 256.06.
        Assert.Contains(" GB free of " & Math.Round(disk.TotalSize / 1000000000, 2) & " GB - Used ", Ui.Read(Function() c.txtdiskparameters.Text))

        ' Each meminfo line such as "MemTotal:  16384000 kB" maps the name before the colon to its
        ' first run of digits.
        Dim mem = File.ReadAllLines("/proc/meminfo").ToDictionary(Function(l) l.Split(":"c)(0), Function(l) CDbl(Regex.Match(l, "\d+").Value))
        ' Used RAM in percent comes from MemTotal minus MemAvailable; the ±5 tolerance allows for
        ' memory use changing between this read and the screen's read.
        Dim ram = (mem("MemTotal") - mem("MemAvailable")) * 100 / mem("MemTotal")
        ' The pattern accepts a dot or a comma in the number, so the label passes whichever
        ' decimal separator it uses.
        Dim shown = Regex.Match(Ui.Read(Function() c.lblramusage.Text), "^RAM used ([\d.,]+)%$")
        Assert.True(shown.Success)
        Assert.InRange(CDbl(shown.Groups(1).Value), ram - 5, ram + 5)

        ' "PRETTY_NAME=" is 12 characters long, so Substring(12) keeps the value, and Trim removes
        ' the quotes around it.
        Dim os = File.ReadAllLines("/etc/os-release").First(Function(l) l.StartsWith("PRETTY_NAME=")).Substring(12).Trim(""""c)
        ' The expected text is the distribution name, a line break, then "Linux " and the kernel
        ' release.
        Assert.Equal(os & Environment.NewLine & "Linux " & File.ReadAllText("/proc/sys/kernel/osrelease").Trim(), Ui.Read(Function() c.txtlinuxedition.Text))
        Dim addresses = NetworkInterface.GetAllNetworkInterfaces().SelectMany(Function(n) n.GetIPProperties().UnicastAddresses).Select(Function(a) a.Address.ToString())
        ' The shown IP address only has to be one of the unicast addresses on any interface of
        ' this machine.
        Assert.Contains(Ui.Read(Function() c.lblipaddress.Text), addresses)
    End Sub
End Class
