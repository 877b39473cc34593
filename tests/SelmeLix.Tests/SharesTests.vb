Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>Shares accounts: create, open, buy, redeem, transfer, reverse, charges and status,
''' each through the program's own screens.</summary>
Public Class SharesTests
    ''' <summary>The last name of the latest client made (unique).</summary>
    Private Shared lastName As String

    ' ---- helpers ----

    Private Shared Function IdIn(message As String) As Integer
        ' Takes the digits after the first "# " in a message; for example, "Success: The account #
        ' 42 was created" gives 42. If nothing matches, the group is empty and CInt throws, so a
        ' save that did not succeed fails the test here.
        Return CInt(Regex.Match(message, "# (\d+)").Groups(1).Value)
    End Function

    ''' <summary>
    ''' Calls a non-public instance event handler by name through reflection, with the target itself
    ''' as sender. Tests use it for events that PerformClick cannot raise: a label click, a key
    ''' press and a lost focus. Every caller does this inside Ui.Run, on the UI thread.
    ''' </summary>
    Private Shared Sub Invoke(target As Object, handler As String, e As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    ''' <summary>A new client through Clients → ADD → frmcreateclient (the per-client share limits
    ''' count all of a client's accounts, so each test has its own client); a business named lastName
    ''' when business is True.</summary>
    Private Shared Function Client(Optional business As Boolean = False) As Integer
        ' Signing in first makes sure the main form exists. It also closes any dialog an earlier
        ' test left open, so that dialog cannot block this client's screens.
        Ui.SignIn()
        ' Eight uppercase hex characters from a new GUID keep the last name unique across runs, so
        ' a search by lastName finds only this test's client.
        lastName = "SHR" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Ui.Run(Sub() Ui.App.frmmain.btnclients.PerformClick())
        ' ADD opens frmcreateclient modally, so the click is posted rather than run. The test then
        ' polls until the form shows and fills it from a separate UI step.
        Ui.Post(Sub() Ui.App.frmmain.usrctrlclients.btnadd.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmcreateclient.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreateclient
                       .cbooffices.Text = "HEAD OFFICE"
                       .cboclienttypes.Text = If(business, "BUSINESS", "INDIVIDUAL")
                       .cboclassifications.SelectedIndex = 1
                       .txtfirstname.Text = If(business, "", "ANN")
                       .txtlastname.Text = If(business, "", lastName)
                       .txtbusinessname.Text = If(business, lastName, "")
                       .txtidno.Text = "1234"
                       .cbogender.SelectedIndex = 0
                       .txtaddressline1.Text = "BOX 1"
                       .txtstate.Text = "NAIROBI"
                       .txttown.Text = "NAIROBI"
                       .txttelephone.Text = "0700000000"
                       .txtresidence.Text = "KAREN"
                       .cbocountries.Text = "KENYA"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        ' The id is taken from the latest recorded message box, so this relies on the save's
        ' confirmation being the last box raised before the form closes.
        Ui.WaitClosed(Function() Ui.App.frmcreateclient)
        Return IdIn(Ui.LastMessage())
    End Function

    ''' <summary>Client screen → ADD ACCOUNT → Create Shares Account → first product → save (unless told
    ''' not to; then 0).</summary>
    Private Shared Function NewAccount(id As Integer, Optional check As Action(Of CreateSharesAccountControl) = Nothing, Optional save As Boolean = True) As Integer
        ' The message count is noted before saving, so only boxes raised by this save are
        ' searched. An older "account #" message cannot be read as this account's id.
        Dim seen = Ui.Messages.Count
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlclientaccount
                       ' The client account screen is loaded for the given client before its menu
                       ' item is clicked. The create control then opens inside the main form
                       ' rather than as a modal form, so one Run is enough.
                       .ResourceId = id
                       .LoadAccounts()
                       .mnucreatesharesaccount.PerformClick()
                   End With
                   With Ui.App.frmmain.usrctrlcreatesharesaccount
                       .txtdate.Value = Date.Today
                       .cboproducts.SelectedIndex = 1
                       .txtaccountnickname.Text = "SAVINGS CLUB"
                       ' The check runs after the product is chosen and before saving, so it sees
                       ' the fields the product filled in, such as the charges list and the
                       ' per-client share limit.
                       If check IsNot Nothing Then check(Ui.App.frmmain.usrctrlcreatesharesaccount)
                       If save Then .btnsave.PerformClick()
                   End With
               End Sub)
        ' When save is False, nothing is saved and the create control stays in front. The cancel
        ' test relies on this.
        If Not save Then Return 0
        ' First throws if no success box came after the noted count, so a refused save fails here.
        Dim created = Ui.Messages.Skip(seen).First(Function(m) m.StartsWith("Success: The account # "))
        Return IdIn(created)
    End Function

    ''' <summary>Opens the account as the accounts list does on a double-click.</summary>
    Private Shared Sub Open(accountId As Integer)
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlsharesaccount
                       .BringToFront()
                       .ResourceId = accountId
                       .usrctrlpagination.Page = 1
                       ' Tests call Open again after a trade to read the account afresh, as the
                       ' refused-redemption test does.
                       .ShowAccount()
                   End With
               End Sub)
    End Sub

    ''' <summary>PURCHASE or REDEEM button → frmcreatesharestransactions → CASH, shares → save.</summary>
    Private Shared Sub Trade(button As Button, shares As Integer)
        ' The button opens frmcreatesharestransactions modally, so the click is posted. The form
        ' is filled in a later Run while its modal loop is running.
        Ui.Post(Sub() button.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmcreatesharestransactions.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreatesharestransactions
                       .txtdate.Value = Date.Today
                       .cbopaymentmethods.SelectedValue = 1
                       ' VB converts the Integer to its decimal text when it is assigned to Text.
                       .txtnoofshares.Text = shares
                       .btnsave.PerformClick()
                       ' A refused trade leaves the form open.
                       If .Visible Then .Close()
                   End With
               End Sub)
        ' The wait holds in both outcomes: a save that closes the form itself, or a refused trade
        ' that Trade has just closed.
        Ui.WaitClosed(Function() Ui.App.frmcreatesharestransactions)
    End Sub

    Private Shared Function Shares() As String
        ' Returns the header balance exactly as displayed. For example, it reads "20" after buying
        ' 20 shares, and an empty string once nothing is held.
        Return Ui.Read(Function() Ui.App.frmmain.usrctrlsharesaccount.lblaccountbalance.Text)
    End Function

    Private Shared Function Rows() As List(Of String())
        ' Each row becomes an array of its cell texts. In the transactions view, tests read cell 2
        ' as the description, 4 as shares in, 5 as shares out and 6 as the running share balance.
        ' In the charges view, cell 1 is the charge name, 4 the amount and 5 the active flag.
        Return Ui.Read(Function() Ui.App.frmmain.usrctrlsharesaccount.lstrecords.Items.Cast(Of ListViewItem)() _
            .Select(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()).ToList())
    End Function

    ''' <summary>Selects the row at index in the account's list.</summary>
    Private Shared Sub SelectRow(index As Integer)
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlsharesaccount.lstrecords
                       ' The list is focused before the row is selected, as a click would do. The
                       ' account's menu items then act on the selected row.
                       .Focus()
                       .Items(index).Selected = True
                   End With
               End Sub)
    End Sub

    Private Shared Sub ShowCharges()
        ' Switches the account's list to its charges. Rows() reads charges from then on, until the
        ' view changes again.
        Ui.Run(Sub() Ui.App.frmmain.usrctrlsharesaccount.btncharges.PerformClick())
    End Sub

    ' ---- jobs ----

    <Fact>
    Public Sub ListAndOpenSharesAccount()
        ' Each test creates its own client and account, so per-client share limits and row counts
        ' start from zero.
        Dim account = NewAccount(Client())
        Ui.Run(Sub()
                   Ui.App.frmmain.btnaccounts.PerformClick()
                   With Ui.App.frmmain.usrctrlaccounts
                       ' The shares label is a Label, so its click handler is invoked directly.
                       ' The search then runs through the KeyDown handler with Enter, as a user
                       ' pressing Enter would.
                       Invoke(Ui.App.frmmain.usrctrlaccounts, "lblshares_Click", EventArgs.Empty)
                       .txtsearch.Text = lastName
                       Invoke(Ui.App.frmmain.usrctrlaccounts, "txtsearch_KeyDown", New KeyEventArgs(Keys.Enter))
                   End With
               End Sub)
        ' The row is found by its Tag, which holds the account id. First throws if the search did
        ' not list the new account.
        Dim row = Ui.Read(Function() Ui.App.frmmain.usrctrlaccounts.lstrecords.Items.Cast(Of ListViewItem)().First(Function(i) CInt(i.Tag) = account))
        Dim cells = Ui.Read(Function() row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text).ToArray())
        ' The list shows first and last name separated by two spaces.
        Assert.Equal("ANN  " & lastName, cells(2))
        Ui.Run(Sub()
                   row.Selected = True
                   Invoke(Ui.App.frmmain.usrctrlaccounts, "lstrecords_DoubleClick", EventArgs.Empty)
               End Sub)
        Assert.Equal("ACCOUNT ID : " & account, Ui.Read(Function() Ui.App.frmmain.usrctrlsharesaccount.lblcustomerid.Text))
        Assert.Contains("[SAVINGS CLUB]", Ui.Read(Function() Ui.App.frmmain.usrctrlsharesaccount.lblclientname.Text))
        ' The opened account's status must match the status cell (index 5) of the row it was
        ' opened from.
        Assert.Equal(cells(5), Ui.Read(Function() Ui.App.frmmain.usrctrlsharesaccount.lblaccountstatus.Text))
    End Sub

    <Fact>
    Public Sub CreateAccountListsAndCopiesProductCharges()
        Dim listed As List(Of String) = Nothing
        ' Records the charge names (cell 1) that the chosen product puts on the create screen
        ' before the account is saved.
        Dim account = NewAccount(Client(), Sub(c) listed = c.lstcharges.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToList())
        Assert.NotEmpty(listed)
        ' The client's screen lists the new account under SHARES ACCOUNTS.
        Assert.True(Ui.Read(Function() Ui.App.frmmain.usrctrlclientaccount.lstrecords.Items.Cast(Of ListViewItem)().Any(Function(i) CInt(i.Tag) = account AndAlso i.Group.Header = "SHARES ACCOUNTS")))
        Open(account)
        ShowCharges()
        ' Both sides are sorted, so only the set of charge names must match, not their order.
        Assert.Equal(listed.OrderBy(Function(s) s), Rows().Select(Function(r) r(1)).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub CancelCreateSharesAccountReturnsToTheClientWithNothingSaved()
        NewAccount(Client(), save:=False)
        Ui.Run(Sub()
                   Ui.App.frmmain.usrctrlcreatesharesaccount.btncancel.PerformClick()
                   Dim accounts = Ui.App.frmmain.usrctrlclientaccount
                   ' Child index 0 means the client account control is front-most in its parent,
                   ' so cancelling went back to it. An empty list shows that no account was saved.
                   Assert.Equal(0, accounts.Parent.Controls.GetChildIndex(accounts))
                   Assert.Equal(0, accounts.lstrecords.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub BuyAndRedeemShares()
        Dim account = NewAccount(Client())
        Open(account)
        ' The control is fetched once, and its buttons are passed to Trade, which clicks them on
        ' the UI thread.
        Dim sc = Ui.Read(Function() Ui.App.frmmain.usrctrlsharesaccount)
        Trade(sc.btnpurchase, 20)
        Assert.Equal("Success: The transaction was created succesfully.", Ui.LastMessage())
        Assert.Equal("20", Shares())
        Dim rs = Rows()
        Assert.Equal({"0.00", "20.00", "", "20.00"}, rs.Single(Function(r) r(2).StartsWith("CASH PURCHASE")).Skip(3).ToArray())
        ' The product's purchase fee (KES 100.00 fixed) is taken on its own row.
        Assert.Equal({"SHARE PURCHASE FEE", "100.00", "", "", "20.00"}, rs.Single(Function(r) r(2) = "SHARE PURCHASE FEE").Skip(2).ToArray())

        ' Redeeming 8 of the 20 shares held leaves 20 − 8 = 12. The check reads shares out and
        ' balance from the redemption row.
        Trade(sc.btnredeem, 8)
        Assert.Equal("12", Shares())
        Assert.Equal({"", "8.00", "12.00"}, Rows().Single(Function(r) r(2).StartsWith("CASH REDEMPTION")).Skip(4).ToArray())
    End Sub

    <Fact>
    Public Sub RedeemingMoreThanHeldIsRefused()
        Dim account = NewAccount(Client())
        Open(account)
        Dim sc = Ui.Read(Function() Ui.App.frmmain.usrctrlsharesaccount)
        Trade(sc.btnpurchase, 10)
        ' Asking for 11 when 10 are held is refused. Trade closes the form the refusal leaves
        ' open.
        Trade(sc.btnredeem, 11)
        Assert.Equal("Error: Sorry, the account holds only 10 shares; you can not redeem 11.", Ui.LastMessage())
        ' Reopening reads the balance from a fresh load, which shows the refused redemption saved
        ' nothing.
        Open(account)
        Assert.Equal("10", Shares())
    End Sub

    <Fact>
    Public Sub BuyingAboveTheProductsLimitIsRefused()
        Dim max As Integer = 0
        ' The limit is read from the product's per-client field on the create screen. On a fresh
        ' client, buying max + 1 shares in a single trade goes over it.
        Dim account = NewAccount(Client(), Sub(c) max = CInt(c.txtmaxsharesperclient.Text))
        Open(account)
        Trade(Ui.Read(Function() Ui.App.frmmain.usrctrlsharesaccount.btnpurchase), max + 1)
        Assert.StartsWith("Error: Sorry, a client may hold at most " & max & " shares of ", Ui.LastMessage())
    End Sub

    <Fact>
    Public Sub TransferSharesShowsTheTargetsName()
        Dim business = NewAccount(Client(business:=True))
        ' lastName is copied now, because the next Client() call replaces it with the individual
        ' client's name.
        Dim businessName = lastName, shown As New List(Of String)
        Dim id = Client()
        Dim target = NewAccount(id)
        ' Target and source belong to the same individual client, so the target's shown name is
        ' "ANN" followed by that client's last name.
        Dim source = NewAccount(id)
        Open(source)
        Trade(Ui.Read(Function() Ui.App.frmmain.usrctrlsharesaccount.btnpurchase), 15)
        Ui.Post(Sub() Ui.App.frmmain.usrctrlsharesaccount.btntransfer.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmcreatesharestransfer.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreatesharestransfer
                       .txtdate.Value = Date.Today
                       ' Each account id is typed and the LostFocus handler fired. The name it
                       ' fills in is recorded: the business first, then the target.
                       For Each account In {business, target}
                           .txttransferaccountid.Text = account
                           Invoke(Ui.App.frmcreatesharestransfer, "txttransferaccountid_LostFocus", EventArgs.Empty)
                           shown.Add(.txtclientname.Text)
                       Next
                       ' 5.6 shares are posted as 6, and the amount is that of 6.
                       .txtnoofshares.Text = "5.6"
                       ' The shown amount must be 6 times the price per share, formatted with
                       ' separators and two decimals. For example, a price of 2.00 gives "12.00".
                       Assert.Equal(Format(6 * CDbl(.txtpricepershare.Text), "#,##0.00"), .txtamount.Text)
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Ui.WaitClosed(Function() Ui.App.frmcreatesharestransfer)
        Assert.Equal({businessName, "ANN  " & lastName}, shown)
        ' The source bought 15 and transferred 6, leaving 15 − 6 = 9.
        Assert.Equal("9", Shares())
        ' The description text starts with a space before TRANSFER, and the 6 shares appear as
        ' shares out (cell 5).
        Assert.Contains(Rows(), Function(r) r(2) = " TRANSFER TO " & target AndAlso r(5) = "6.00")
        Open(target)
        Assert.Equal("6", Shares())
        Assert.Contains(Rows(), Function(r) r(2) = " TRANSFER FROM " & source AndAlso r(4) = "6.00")
    End Sub

    <Fact>
    Public Sub ReverseAPurchase()
        Dim account = NewAccount(Client())
        Open(account)
        Trade(Ui.Read(Function() Ui.App.frmmain.usrctrlsharesaccount.btnpurchase), 12)
        ' Only the CASH PURCHASE row is chosen, not the separate purchase-fee row, so the reverse
        ' menu acts on the share purchase.
        SelectRow(Rows().FindIndex(Function(r) r(2).StartsWith("CASH PURCHASE")))
        Ui.Run(Sub() Ui.App.frmmain.usrctrlsharesaccount.mnureversetransaction.PerformClick())
        ' EndsWith accepts whatever title the box has before its text.
        Assert.EndsWith("Success: The transaction was reversed.", Ui.LastMessage())
        Dim reversed = Rows().Single(Function(r) r(2).StartsWith("REVERSED CASH PURCHASE"))
        ' The reversal takes the 12 shares out (cell 5) and brings the running balance back to
        ' 0.00.
        Assert.Equal({"", "12.00", "0.00"}, reversed.Skip(4).ToArray())
        ' The header holds no shares again ("#,###" shows none as empty).
        Assert.Equal("", Shares())
    End Sub

    <Fact>
    Public Sub ApplyACharge()
        Dim account = NewAccount(Client())
        Open(account)
        ShowCharges()
        ' The charge count is noted first, so exactly one new row can be required after saving.
        Dim before = Rows().Count
        Ui.Post(Sub() Ui.App.frmmain.usrctrlsharesaccount.btnaddcharge.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmapplycharge.Visible)
        Dim name As String = Nothing
        Ui.Run(Sub()
                   With Ui.App.frmapplycharge
                       .txtdate.Value = Date.Today
                       .cbocharges.SelectedIndex = 1
                       ' The charge's name is read back from the combo box, so the check does not
                       ' depend on which charge sits at index 1.
                       name = .cbocharges.Text
                       .txtamountorrate.Text = "33"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Ui.WaitClosed(Function() Ui.App.frmapplycharge)
        Assert.Equal("Success: The charge was created succesfully.", Ui.LastMessage())
        Dim rs = Rows()
        Assert.Equal(before + 1, rs.Count)
        ' Contains is used because the amount cell may hold more than the bare number.
        Assert.Contains(rs, Function(r) r(1) = name AndAlso r(4).Contains("33.00"))
    End Sub

    <Fact>
    Public Sub EditACharge()
        Dim account = NewAccount(Client())
        Open(account)
        ShowCharges()
        Dim name = Rows()(0)(1)
        SelectRow(0)
        Ui.Run(Sub() Ui.App.frmmain.usrctrlsharesaccount.mnueditcharge.PerformClick())
        ' The editor is found among open forms by its save caption "&UPDATE" (the & marks the
        ' access key). The menu click returned inside Run, so the editor is not held in a modal
        ' loop and can be filled in the next Run.
        Dim editor = Ui.Read(Function() Application.OpenForms.OfType(Of SelmeLix.frmapplycharge)().Single(Function(f) f.btnsave.Text = "&UPDATE"))
        Ui.Run(Sub()
                   editor.txtamountorrate.Text = "7.5"
                   editor.cboactive.Text = "INACTIVE"
                   editor.btnsave.PerformClick()
               End Sub)
        Assert.Equal("Success: The charge was updated succesfully.", Ui.LastMessage())
        Dim row = Rows().Single(Function(r) r(1) = name)
        ' The pattern accepts 7.50 at the start of the amount cell or after a space.
        Assert.Matches("(^| )7\.50", row(4))
        ' Marking the charge INACTIVE shows as "N" in the active cell.
        Assert.Equal("N", row(5))
    End Sub

    <Fact>
    Public Sub DeleteACharge()
        Dim account = NewAccount(Client())
        Open(account)
        ShowCharges()
        Dim before = Rows().Count
        SelectRow(0)
        Ui.Run(Sub() Ui.App.frmmain.usrctrlsharesaccount.mnudeletecharge.PerformClick())
        ' The deletion's confirmation is the last recorded box, and the list then has one row
        ' fewer.
        Assert.Contains("The resource was deleted.", Ui.Messages(Ui.Messages.Count - 1))
        Assert.Equal(before - 1, Rows().Count)
    End Sub

    <Fact>
    Public Sub ChangeTheStatusFromTheMoreMenu()
        Dim account = NewAccount(Client())
        Open(account)
        ' This menu item opens frmaccountstatus modally, so the click is posted and the test waits
        ' for the form to show.
        Ui.Post(Sub() Ui.App.frmmain.usrctrlsharesaccount.ToolStripMenuItem2.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmaccountstatus.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmaccountstatus
                       .txtdate.Value = Date.Today
                       .cboaccountstatus.Text = "PENDING APPROVAL"
                       .txtnarration.Text = "AWAITING THE BOARD"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Ui.WaitClosed(Function() Ui.App.frmaccountstatus)
        Assert.Equal("Success: The new status was applied succesfully", Ui.LastMessage())
        ' After the modal loop ends, the account header already shows the new status without
        ' reopening the account.
        Assert.Equal("PENDING APPROVAL", Ui.Read(Function() Ui.App.frmmain.usrctrlsharesaccount.lblaccountstatus.Text))
    End Sub
End Class
