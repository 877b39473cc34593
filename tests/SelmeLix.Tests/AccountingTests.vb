Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>Accounting (chart of accounts, journal), expenses and bills, vendors, M-Pesa and SMS,
''' driven through the program's own screens.</summary>
Public Class AccountingTests
    ''' <summary>
    ''' Today's date in the form the journal and expense lists show in their date column. The "/" in
    ''' the pattern is the current culture's date separator, and the month abbreviation also follows
    ''' the current culture.
    ''' </summary>
    Private Shared ReadOnly Today As String = Date.Today.ToString("dd/MMM/yyyy")

    ''' <summary>
    ''' Makes names, references and descriptions that no other test run will share, so each search
    ''' finds only the records this test made. For example, Unique("FUEL ") gives "FUEL " followed
    ''' by the first 8 of the GUID's 32 hex digits, upper-cased, such as "FUEL 3F2A9C1B".
    ''' </summary>
    Private Shared Function Unique(prefix As String) As String
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    Private Shared Function IdIn(message As String) As Integer
        ' Takes the first run of digits after "# " in a program message. For example, "Success:
        ' The account # 42 was created succesfully" gives 42. If nothing matches, the group value
        ' is an empty string and CInt throws, so a missing id fails the test at this point.
        Return CInt(Regex.Match(message, "# (\d+)").Groups(1).Value)
    End Function

    ''' <summary>Calls a private event handler of a control or form.</summary>
    Private Shared Sub Handler(target As Object, name As String, e As EventArgs)
        ' Looks up an instance method of that name that is not public, and passes the target
        ' itself as sender. If no method has that name, GetMethod returns Nothing and the Invoke
        ' call throws.
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    ''' <summary>Types in a list's search box and presses Enter (on the UI thread).</summary>
    Private Shared Sub Search(screen As Object, box As TextBox, text As String)
        box.Text = text
        ' Sets the text first, because the key handler reads the box when Enter arrives. Search
        ' and the list helpers depend on that handler refreshing lstrecords.
        Handler(screen, "txtsearch_KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>The rows of a list as "cell|cell|…".</summary>
    Private Shared Function ListRows(list As ListView) As List(Of String)
        ' Joins every subitem's text with "|", so one row compares as a single string. For
        ' example, a GL account row becomes "1|ASSET|CASH AT HAND|DETAIL|Y|0".
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
    End Function

    ''' <summary>Accounts as the grids' ACCOUNT combo shows them.</summary>
    Private Const Cash As String = "ASSET     - CASH AT HAND", Bank As String = "ASSET     - BANK ACCOUNT",
        Income As String = "INCOME    - OTHER INCOME", Rent As String = "EXPENSE   - OFFICE RENT"

    ''' <summary>Goes across a grid row's cells as a user does, picking the account in the combo cell
    ''' and typing in the others; Nothing passes a cell unchanged.</summary>
    Private Shared Sub TypeRow(grid As DataGridView, row As Integer, ParamArray texts As String())
        ' Cells are visited from column 0 up to the number of texts given, so a call can stop
        ' before the last columns. TypeRow(grid, 0, Nothing, Nothing, "95.5") walks cells 0 to 2
        ' and changes only cell 2.
        For c = 0 To texts.Length - 1
            ' Making the next cell current ends the edit in the previous cell, so each typed value
            ' is committed as the loop moves on.
            grid.CurrentCell = grid.Rows(row).Cells(c)
            ' BeginEdit(True) selects the cell's text, so the assignment below replaces it rather
            ' than adding to it.
            grid.BeginEdit(True)
            If texts(c) IsNot Nothing Then grid.EditingControl.Text = texts(c)
        Next
        ' Only the last edited cell is still open after the loop, and this commits it.
        grid.EndEdit()
    End Sub

    ''' <summary>Right-clicks a row of a form's item grid, then clicks "Delete row".</summary>
    Private Shared Sub DeleteRow(form As Object, row As Integer, item As ToolStripMenuItem)
        ' The handler name is fixed, so this only works on screens whose item grid has this
        ' handler; the journal and expense screens both use it. The event is a right-button
        ' release in column 1 of the given row, at 5,5 inside the cell. It prepares the row that
        ' the menu item then deletes.
        Handler(form, "dtgrdexpenseitems_CellMouseUp", New DataGridViewCellMouseEventArgs(1, row, 5, 5, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
        item.PerformClick()
    End Sub

    ''' <summary>Selects the first row of a list, then clicks a context-menu item.</summary>
    Private Shared Sub OnFirstRow(list As ListView, item As ToolStripMenuItem)
        ' The list gets focus before the row is selected, and the menu item is clicked afterwards,
        ' so the edit and delete handlers act on the selected first row. Callers search first so
        ' that this row is the intended record.
        list.Focus()
        list.Items(0).Selected = True
        item.PerformClick()
    End Sub

    ' ---------- Chart of accounts ----------

    ''' <summary>Accounting → GL ACCOUNTS tab, searched.</summary>
    Private Shared Function GlAccounts(text As String) As List(Of String)
        ' Clicks the GL ACCOUNTS label through its handler after opening the accounting screen.
        ' The search then runs against the chart of accounts rather than the journal, and the rows
        ' come back as the result of Ui.Read.
        Return Ui.Read(Function()
                           Dim screen = Ui.App.frmmain.usrctrlaccounting
                           Ui.App.frmmain.btnaccounting.PerformClick()
                           Handler(screen, "lblglaccounts_Click", EventArgs.Empty)
                           Search(screen, screen.txtsearch, text)
                           Return ListRows(screen.lstrecords)
                       End Function)
    End Function

    ''' <summary>GL ACCOUNTS → ADD → frmcreateglaccount, an EXPENSE detail account.</summary>
    Private Shared Function NewGlAccount(name As String) As Integer
        ' Opens the GL ACCOUNTS tab first, because the same ADD button opens the journal entry
        ' screen when the journal is showing (see NewJournal).
        GlAccounts(name)
        Ui.Run(Sub()
                   Ui.App.frmmain.usrctrlaccounting.btnadd.PerformClick()
                   With Ui.App.frmcreateglaccount
                       .txtaccountname.Text = name
                       .cboaccounttype.Text = "EXPENSE"
                       .cbousagetype.Text = "DETAIL"
                       .cboallowmanualentry.Text = "YES"
                       .txtsortorder.Text = "50"
                       .cboactive.Text = "YES"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        ' The exact message proves the save went through before its id is parsed. The id is read
        ' again from LastMessage, so nothing may add a message in between.
        Assert.Matches("^Success: The account # \d+ was created succesfully$", Ui.LastMessage())
        Return IdIn(Ui.LastMessage())
    End Function

    <Fact>
    Public Sub GlAccountsListShowsTheChart()
        Ui.SignIn()
        ' Checks the seeded chart of accounts: the first account is a DETAIL account that allows
        ' manual entries (Y). Account 9 is a HEADER that does not (N).
        Assert.Equal({"1|ASSET|CASH AT HAND|DETAIL|Y|0"}, GlAccounts("CASH AT HAND"))
        Assert.Equal({"9|EXPENSE|OPERATING EXPENSES|HEADER|N|0"}, GlAccounts("OPERATING EXPENSES"))
    End Sub

    <Fact>
    Public Sub CreateGlAccount()
        Ui.SignIn()
        Dim name = Unique("TRAVEL ")
        Dim id = NewGlAccount(name)
        ' Column order in the list is id, type, name, usage, manual entry Y/N, then a last column
        ' that shows 0 here. The new account's "YES" appears as Y.
        Assert.Equal({id & "|EXPENSE|" & name & "|DETAIL|Y|0"}, GlAccounts(name))
    End Sub

    <Fact>
    Public Sub EditGlAccount()
        Ui.SignIn()
        Dim name = Unique("FUEL ")
        Dim id = NewGlAccount(name)
        ' Searching for the new name leaves it as the only row, so the edit below opens this
        ' account.
        GlAccounts(name)
        Ui.Run(Sub()
                   OnFirstRow(Ui.App.frmmain.usrctrlaccounting.lstrecords, Ui.App.frmmain.usrctrlaccounting.mnueditrecord)
                   With Ui.App.frmcreateglaccount
                       ' "&UPDATE" on the save button shows the form opened the existing record
                       ' rather than a blank one. The "&" marks the access key.
                       Assert.Equal("&UPDATE", .btnsave.Text)
                       Assert.Equal(name, .txtaccountname.Text)
                       .txtaccountname.Text = name & " AND OIL"
                       .cboallowmanualentry.Text = "NO"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Success: The account # " & id & " was updated succesfully.", Ui.LastMessage())
        ' The renamed account still matches the old name as a search term, because the new name
        ' begins with it. Manual entry now shows N.
        Assert.Equal({id & "|EXPENSE|" & name & " AND OIL|DETAIL|N|0"}, GlAccounts(name))
    End Sub

    <Fact>
    Public Sub DeleteGlAccount()
        Ui.SignIn()
        Dim name = Unique("POSTAGE ")
        NewGlAccount(name)
        GlAccounts(name)
        Ui.Run(Sub() OnFirstRow(Ui.App.frmmain.usrctrlaccounting.lstrecords, Ui.App.frmmain.usrctrlaccounting.mnudeleterecord))
        ' EndsWith rather than Equal, because only the end of the delete message is fixed.
        Assert.EndsWith("Success: The resource was deleted.", Ui.LastMessage())
        Assert.Empty(GlAccounts(name))
    End Sub

    <Fact>
    Public Sub AccountWithSubAccountsCannotBeDeleted()
        Ui.SignIn()
        GlAccounts("OPERATING EXPENSES")
        Ui.Run(Sub() OnFirstRow(Ui.App.frmmain.usrctrlaccounting.lstrecords, Ui.App.frmmain.usrctrlaccounting.mnudeleterecord))
        ' Account 9 is the seeded OPERATING EXPENSES header. Deleting it is refused, and the
        ' Assert.Single below shows it is still there.
        Assert.Equal("Error: The account # 9 can not be deleted because it is used by sub-accounts.", Ui.LastMessage())
        Assert.Single(GlAccounts("OPERATING EXPENSES"))
    End Sub

    ' ---------- Journal entries ----------

    ''' <summary>Accounting → journal list, searched (lines whose description or account matches).</summary>
    Private Shared Function Journal(text As String, Optional office As String = "ALL OFFICES") As List(Of String)
        ' The search is run before the office is chosen. Setting the office combo alone then
        ' refilters the list, which JournalOfficeFilter relies on.
        Return Ui.Read(Function()
                           Dim screen = Ui.App.frmmain.usrctrlaccounting
                           Ui.App.frmmain.btnaccounting.PerformClick()
                           Search(screen, screen.txtsearch, text)
                           screen.cbooffices.Text = office
                           Return ListRows(screen.lstrecords)
                       End Function)
    End Function

    ''' <summary>Journal → ADD: lines of (account, debit, credit) with one description, picked and typed in
    ''' the entry row; returns the message.</summary>
    Private Shared Function NewJournal(description As String, lines As String(,), Optional office As String = "HEAD OFFICE") As String
        ' Records how many messages exist before the save, so the message this call caused can be
        ' read by index afterwards.
        Dim before = Ui.Messages.Count
        Ui.Run(Sub()
                   Ui.App.frmmain.btnaccounting.PerformClick()
                   Ui.App.frmmain.usrctrlaccounting.btnadd.PerformClick()
                   With Ui.App.frmmain.usrctrlcreatejournalentries
                       .cbooffices.Text = office
                       .cbocurrencies.Text = "KES"
                       .txtdate.Value = Date.Today
                       ' Each row of the lines array is (account, debit, credit), with Nothing to
                       ' leave a cell empty. Every line is typed into the bottom entry row as
                       ' account, description, debit, credit.
                       For n = 0 To lines.GetLength(0) - 1
                           TypeRow(.dtgrdexpenseitems, .dtgrdexpenseitems.Rows.Count - 1, lines(n, 0), description, lines(n, 1), lines(n, 2))
                       Next
                       .btnsave.PerformClick()
                   End With
               End Sub)
        ' Returns the first message added after the count was taken, so a refusal or success from
        ' this save is returned.
        Return Ui.Messages(before)
    End Function

    <Fact>
    Public Sub CreateJournalEntryListsOneRowPerLine()
        Ui.SignIn()
        Dim description = Unique("JE ")
        Dim message = NewJournal(description, {{Cash, "150", Nothing}, {Income, Nothing, "150"}})
        Assert.Matches("^Success: The journal entry # \d+ was created succesfully$", message)
        Dim id = IdIn(message)
        ' The list shows one row per journal line: date, entry id, account name without its type,
        ' debit, credit. A balanced 150/150 entry therefore gives two rows.
        Assert.Equal({Today & "|" & id & "|CASH AT HAND|150.00|0.00", Today & "|" & id & "|OTHER INCOME|0.00|150.00"}, Journal(description))
    End Sub

    <Fact>
    Public Sub UnbalancedJournalEntryIsRefused()
        Ui.SignIn()
        Dim description = Unique("JE ")
        ' Debits 100 against credits 90 are refused by the screen's own balance check, with a
        ' "Validation:" message.
        Assert.Equal("Validation: The sum of debits must be equal to the sum  of credits", NewJournal(description, {{Cash, "100", Nothing}, {Income, Nothing, "90"}}))
        ' Balanced totals but a line without an account: the server refuses it.
        Assert.Equal("Error: Please select a GL account for line 2.", NewJournal(description, {{Cash, "100", Nothing}, {Nothing, Nothing, "100"}}))
        ' Neither refused save may leave any line behind under the description.
        Assert.Empty(Journal(description))
    End Sub

    <Fact>
    Public Sub EditJournalEntry()
        Ui.SignIn()
        Dim description = Unique("JE ")
        ' A bank debit of 80 against an income credit of 80. The id is parsed straight from the
        ' returned success message.
        Dim id = IdIn(NewJournal(description, {{Bank, "80", Nothing}, {Income, Nothing, "80"}}))
        Journal(description)
        Ui.Run(Sub()
                   OnFirstRow(Ui.App.frmmain.usrctrlaccounting.lstrecords, Ui.App.frmmain.usrctrlaccounting.mnueditrecord)
                   With Ui.App.frmmain.usrctrlcreatejournalentries
                       Assert.Equal("&UPDATE", .btnsave.Text)
                       ' The debit total is filled in when an entry is opened for edit, as 80.00
                       ' for the 80 typed.
                       Assert.Equal("80.00", .txtdebits.Text)
                       Assert.Equal({Bank, Income}, { .dtgrdexpenseitems.Rows(0).Cells(0).FormattedValue, .dtgrdexpenseitems.Rows(1).Cells(0).FormattedValue})
                       ' Row 0 keeps its account and description, and only its debit becomes 95.5.
                       TypeRow(.dtgrdexpenseitems, 0, Nothing, Nothing, "95.5")
                       ' Row 1 gets CASH AT HAND as its account, and its credit becomes 95.5. The
                       ' description and the debit cell are passed over.
                       TypeRow(.dtgrdexpenseitems, 1, Cash, Nothing, Nothing, "95.5")
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Success: The journal entry # " & id & " was updated succesfully.", Ui.LastMessage())
        ' After the update the entry keeps its id, with BANK ACCOUNT debited 95.50 and CASH AT
        ' HAND credited 95.50. OTHER INCOME is gone.
        Assert.Equal({Today & "|" & id & "|BANK ACCOUNT|95.50|0.00", Today & "|" & id & "|CASH AT HAND|0.00|95.50"}, Journal(description))
    End Sub

    <Fact>
    Public Sub RefusedJournalLineIsRemovedWithDeleteRowAndTypedAgain()
        Ui.SignIn()
        Dim description = Unique("JE ")
        Assert.Equal("Error: Please select a GL account for line 2.", NewJournal(description, {{Cash, "60", Nothing}, {Nothing, Nothing, "60"}}))
        ' After the refused save the grid still has its entry row.
        Dim credits = Ui.Read(Function()
                                  With Ui.App.frmmain.usrctrlcreatejournalentries
                                      ' Removes row 1, the credit line without an account. The
                                      ' credit total shown drops from 60 to 0.00, which is read
                                      ' just after.
                                      DeleteRow(Ui.App.frmmain.usrctrlcreatejournalentries, 1, .mnudeleterow)
                                      Dim shown = .txtcredits.Text
                                      ' The new income line goes into the bottom entry row with
                                      ' the same description, so the listing below finds both
                                      ' lines.
                                      TypeRow(.dtgrdexpenseitems, .dtgrdexpenseitems.Rows.Count - 1, Income, description, Nothing, "60")
                                      .btnsave.PerformClick()
                                      Return shown
                                  End With
                              End Function)
        Assert.Equal("0.00", credits)
        Assert.Matches("^Success: The journal entry # \d+ was created succesfully$", Ui.LastMessage())
        Dim id = IdIn(Ui.LastMessage())
        ' Only the second save's two lines are listed, so the refused save stored nothing.
        Assert.Equal({Today & "|" & id & "|CASH AT HAND|60.00|0.00", Today & "|" & id & "|OTHER INCOME|0.00|60.00"}, Journal(description))
    End Sub

    <Fact>
    Public Sub DeleteJournalEntry()
        Ui.SignIn()
        Dim description = Unique("JE ")
        NewJournal(description, {{Cash, "40", Nothing}, {Income, Nothing, "40"}})
        Journal(description)
        Ui.Run(Sub() OnFirstRow(Ui.App.frmmain.usrctrlaccounting.lstrecords, Ui.App.frmmain.usrctrlaccounting.mnudeleterecord))
        Assert.EndsWith("Success: The resource was deleted.", Ui.LastMessage())
        Assert.Empty(Journal(description))
    End Sub

    <Fact>
    Public Sub JournalOfficeFilter()
        Ui.SignIn()
        Dim branch = Unique("BRANCH ")
        ' Shows the offices screen before its ADD button is used.
        Ui.Run(Sub() Ui.App.frmmain.usrctrloffices.BringToFront())
        ' The ADD click is posted, and the test waits for the office form to become visible before
        ' filling it.
        Ui.Post(Sub() Ui.App.frmmain.usrctrloffices.btnadd.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmcreateoffice.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreateoffice
                       .txtofficename.Text = branch
                       .cboofficetype.Text = "BRANCH OFFICE"
                       .txtaddressline1.Text = "BOX 9"
                       .txtstate.Text = "NAKURU"
                       .txttown.Text = "NAKURU"
                       .txtpostcode.Text = "20100"
                       .txtphone.Text = "0511111111"
                       .cbocountries.Text = "KENYA"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        ' Waits for the office form to close after the save, before the new office is used
        ' elsewhere.
        Ui.WaitClosed(Function() Ui.App.frmcreateoffice)
        ' The program keeps the office list 5 minutes (MemoryCache "offices"); let that time pass.
        Dim cache = Type.GetType("System.Runtime.Caching.MemoryCache, System.Runtime.Caching, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a").GetProperty("Default").GetValue(Nothing)
        ' Removing the "offices" entry makes the journal screen load its office list again, so the
        ' new branch can be chosen.
        cache.Remove("offices")
        Dim description = Unique("JE ")
        ' Both entries share one description: 10/10 at HEAD OFFICE and 20/20 at the new branch.
        ' The four lines separate only by office.
        Dim head = IdIn(NewJournal(description, {{Cash, "10", Nothing}, {Income, Nothing, "10"}}))
        Dim other = IdIn(NewJournal(description, {{Cash, "20", Nothing}, {Income, Nothing, "20"}}, branch))
        ' ALL OFFICES, the default office in Journal, shows the two lines of each entry, 4 rows in
        ' all.
        Assert.Equal(4, Journal(description).Count)
        Assert.Equal({Today & "|" & other & "|CASH AT HAND|20.00|0.00", Today & "|" & other & "|OTHER INCOME|0.00|20.00"}, Journal(description, branch))
        ' The choice stays, and ALL OFFICES shows every line again.
        Assert.Equal(branch & "|4", Ui.Read(Function()
                                                Dim screen = Ui.App.frmmain.usrctrlaccounting
                                                Dim chosen = screen.cbooffices.Text
                                                screen.cbooffices.Text = "ALL OFFICES"
                                                Return chosen & "|" & screen.lstrecords.Items.Count
                                            End Function))
        Assert.Equal({Today & "|" & head & "|CASH AT HAND|10.00|0.00", Today & "|" & head & "|OTHER INCOME|0.00|10.00"}, Journal(description, "HEAD OFFICE"))
    End Sub

    ' ---------- Vendors ----------

    ''' <summary>Expenses → VENDORS tab, searched, optionally filtered by vendor type.</summary>
    Private Shared Function VendorList(text As String, Optional vendorType As String = "ALL VENDOR TYPES") As List(Of String)
        ' Opens the VENDORS tab through its label handler, searches, and then applies the vendor
        ' type. The type filter works on the rows the search already found.
        Return Ui.Read(Function()
                           Dim screen = Ui.App.frmmain.usrctrlexpenses
                           Ui.App.frmmain.btnexpenses.PerformClick()
                           Handler(screen, "lblvendors_Click", EventArgs.Empty)
                           Search(screen, screen.txtsearch, text)
                           screen.cbovendortypes.Text = vendorType
                           Return ListRows(screen.lstrecords)
                       End Function)
    End Function

    ''' <summary>VENDORS → ADD → frmcreatevendor.</summary>
    Private Shared Function NewVendor(name As String, Optional vendorType As String = "SUPPLIER") As Integer
        ' Opens the VENDORS tab first, so the ADD button below opens the vendor form.
        VendorList(name)
        Ui.Run(Sub()
                   Ui.App.frmmain.usrctrlexpenses.btnadd.PerformClick()
                   With Ui.App.frmcreatevendor
                       .txtvendorname.Text = name
                       .cbovendortypes.Text = vendorType
                       .txtaddressline1.Text = "BOX 77"
                       .txtstate.Text = "NAIROBI"
                       .txttown.Text = "NAIROBI"
                       .txtpostcode.Text = "00100"
                       .txtphone.Text = "0722000001"
                       .cbocountries.Text = "KENYA"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Matches("^Success: The vendor # \d+ was created succesfully$", Ui.LastMessage())
        Return IdIn(Ui.LastMessage())
    End Function

    <Fact>
    Public Sub CreateVendorShowsInTheList()
        Ui.SignIn()
        Dim name = Unique("ACME ")
        Dim id = NewVendor(name)
        ' The vendor list shows id, name, first address line and phone.
        Assert.Equal({id & "|" & name & "|BOX 77|0722000001"}, VendorList(name))
    End Sub

    <Fact>
    Public Sub EditVendor()
        Ui.SignIn()
        Dim name = Unique("ACME ")
        Dim id = NewVendor(name)
        VendorList(name)
        Ui.Run(Sub()
                   OnFirstRow(Ui.App.frmmain.usrctrlexpenses.lstrecords, Ui.App.frmmain.usrctrlexpenses.mnueditrecord)
                   With Ui.App.frmcreatevendor
                       ' Opening an existing vendor fills the type and country combos from the
                       ' saved record.
                       Assert.Equal("SUPPLIER", .cbovendortypes.Text)
                       Assert.Equal("KENYA", .cbocountries.Text)
                       .txtphone.Text = "0733999999"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Success: The vendor # " & id & " was updated succesfully.", Ui.LastMessage())
        Assert.Equal({id & "|" & name & "|BOX 77|0733999999"}, VendorList(name))
    End Sub

    <Fact>
    Public Sub DeleteVendor()
        Ui.SignIn()
        Dim name = Unique("ACME ")
        NewVendor(name)
        VendorList(name)
        Ui.Run(Sub() OnFirstRow(Ui.App.frmmain.usrctrlexpenses.lstrecords, Ui.App.frmmain.usrctrlexpenses.mnudeleterecord))
        Assert.EndsWith("Success: The resource was deleted.", Ui.LastMessage())
        Assert.Empty(VendorList(name))
    End Sub

    <Fact>
    Public Sub VendorTypeFilter()
        Ui.SignIn()
        Dim prefix = Unique("V")
        NewVendor(prefix & " SHOP")
        ' Both vendors share the unique prefix but have different types, so searching on the
        ' prefix finds exactly these two.
        Dim landlord = NewVendor(prefix & " ESTATES", "LANDLORD")
        Assert.Equal(2, VendorList(prefix).Count)
        Assert.Equal({landlord & "|" & prefix & " ESTATES|BOX 77|0722000001"}, VendorList(prefix, "LANDLORD"))
        ' The choice stays, and ALL VENDOR TYPES shows both again.
        Assert.Equal("LANDLORD|2", Ui.Read(Function()
                                               Dim screen = Ui.App.frmmain.usrctrlexpenses
                                               Dim chosen = screen.cbovendortypes.Text
                                               screen.cbovendortypes.Text = "ALL VENDOR TYPES"
                                               Return chosen & "|" & screen.lstrecords.Items.Count
                                           End Function))
        ' Neither vendor is a UTILITY, so that filter leaves nothing.
        Assert.Empty(VendorList(prefix, "UTILITY"))
    End Sub

    ' ---------- Expenses and bills ----------

    ''' <summary>Expenses list, searched.</summary>
    Private Shared Function ExpenseList(text As String) As List(Of String)
        Return Ui.Read(Function()
                           Dim screen = Ui.App.frmmain.usrctrlexpenses
                           Ui.App.frmmain.btnexpenses.PerformClick()
                           Search(screen, screen.txtsearch, text)
                           Return ListRows(screen.lstrecords)
                       End Function)
    End Function

    ''' <summary>Picks a vendor in frmsearchvendor (opened by the screen's vendor search button).</summary>
    Private Shared Sub PickVendor(searchButton As Button, name As String)
        ' Opens the vendor search form and searches there, then selects the first result, so the
        ' name must be unique enough to be that first match.
        searchButton.PerformClick()
        With Ui.App.frmsearchvendor
            Search(Ui.App.frmsearchvendor, .txtsearch, name)
            .lstrecords.Focus()
            .lstrecords.Items(0).Selected = True
            .btnselect.PerformClick()
        End With
    End Sub

    ''' <summary>Expenses → ADD → Create Payment Voucher or Create Bill: OFFICE RENT lines of the quantities
    ''' × 100, picked and typed in the entry row, plus 10 shipping; returns the message.</summary>
    Private Shared Function SaveExpense(bill As Boolean, vendor As String, reference As String, ParamArray quantities As String()) As String
        Ui.Run(Sub()
                   Ui.App.frmmain.btnexpenses.PerformClick()
                   ' A bill and a payment voucher open the same create-expense screen. Only a
                   ' voucher gets a payment method below.
                   If bill Then Ui.App.frmmain.usrctrlexpenses.mnucreatebill.PerformClick() Else Ui.App.frmmain.usrctrlexpenses.mnucreatepaymentvoucher.PerformClick()
                   With Ui.App.frmmain.usrctrlcreateexpense
                       PickVendor(.btnsearch, vendor)
                       Assert.Equal(vendor, .txtvendorname.Text)
                       .txtdate.Value = Date.Today
                       .txtduedate.Value = Date.Today.AddDays(30)
                       .txtreferenceno.Text = reference
                       If Not bill Then .cbopaymentmethods.Text = "CASH"
                       ' Each quantity becomes one OFFICE RENT line at a unit price of 100, typed
                       ' as account, description, quantity, price into the bottom entry row.
                       For Each quantity In quantities
                           TypeRow(.dtgrdexpenseitems, .dtgrdexpenseitems.Rows.Count - 1, Rent, "RENT", quantity, "100")
                       Next
                       ' A shipping amount of 10 is added to every expense, so quantity 2 gives 2
                       ' × 100 + 10 = 210.
                       .txtshippingamount.Text = "10"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        ' Returns the last message, which is the save's success or refusal.
        Return Ui.LastMessage()
    End Function

    ''' <summary>SaveExpense with one line, which must succeed; returns the expense id.</summary>
    Private Shared Function NewExpense(bill As Boolean, vendor As String, reference As String, quantity As Integer) As Integer
        ' Fails at once if the save is refused, so callers always get a real expense id.
        Assert.Matches("^Success: The expense # \d+ was created succesfully$", SaveExpense(bill, vendor, reference, CStr(quantity)))
        Return IdIn(Ui.LastMessage())
    End Function

    <Fact>
    Public Sub CreatePaymentVoucherPickingTheVendor()
        Ui.SignIn()
        Dim vendor = Unique("ACME ")
        NewVendor(vendor)
        Dim reference = Unique("INV")
        Dim id = NewExpense(False, vendor, reference, 2)
        ' Expense list columns: date, id, type, reference, vendor, total, paid, balance. A payment
        ' voucher for 210 shows as fully paid, with a balance of 0.00.
        Assert.Equal({Today & "|" & id & "|Payment Voucher|" & reference & "|" & vendor & "|210.00|210.00|0.00"}, ExpenseList(reference))
    End Sub

    <Fact>
    Public Sub EditPaymentVoucher()
        Ui.SignIn()
        Dim vendor = Unique("ACME ")
        NewVendor(vendor)
        Dim reference = Unique("INV")
        Dim id = NewExpense(False, vendor, reference, 2)
        ExpenseList(reference)
        Ui.Run(Sub()
                   OnFirstRow(Ui.App.frmmain.usrctrlexpenses.lstrecords, Ui.App.frmmain.usrctrlexpenses.mnueditrecord)
                   With Ui.App.frmmain.usrctrlcreateexpense
                       Assert.Equal("&UPDATE", .btnsave.Text)
                       Assert.Equal("CASH", .cbopaymentmethods.Text)
                       Assert.Equal(Rent, .dtgrdexpenseitems.Rows(0).Cells(0).FormattedValue)
                       ' Only the quantity cell of the first line changes, to 3, so the total
                       ' becomes 3 × 100 + 10 = 310.
                       TypeRow(.dtgrdexpenseitems, 0, Nothing, Nothing, "3")
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Success: The expense # " & id & " was updated succesfully.", Ui.LastMessage())
        Assert.Equal({Today & "|" & id & "|Payment Voucher|" & reference & "|" & vendor & "|310.00|310.00|0.00"}, ExpenseList(reference))
    End Sub

    <Fact>
    Public Sub RefusedBillLinesAreRemovedWithDeleteRowAndTheTotalFollows()
        Ui.SignIn()
        Dim vendor = Unique("ACME ")
        NewVendor(vendor)
        Dim reference = Unique("BILL")
        ' Quantity 0 passes the form's check but not the server's.
        Assert.Equal("Error: Please enter a quantity for row 3.", SaveExpense(True, vendor, reference, "5", "1", "0"))
        Dim total = Ui.Read(Function()
                                With Ui.App.frmmain.usrctrlcreateexpense
                                    ' Row 2 is deleted before row 1, so the first deletion does
                                    ' not shift the index of the second.
                                    DeleteRow(Ui.App.frmmain.usrctrlcreateexpense, 2, .mnudeleterow)
                                    DeleteRow(Ui.App.frmmain.usrctrlcreateexpense, 1, .mnudeleterow)
                                    ' Only the quantity-5 line is left, so the total shown is 5 ×
                                    ' 100 + 10 = 510.
                                    Dim shown = .txtgrandtotal.Text
                                    TypeRow(.dtgrdexpenseitems, .dtgrdexpenseitems.Rows.Count - 1, Rent, "RENT", "2", "100")
                                    .btnsave.PerformClick()
                                    Return shown
                                End With
                            End Function)
        Assert.Equal("510.00", total)
        Assert.Matches("^Success: The expense # \d+ was created succesfully$", Ui.LastMessage())
        ' Adding a quantity-2 line gives (5 + 2) × 100 + 10 = 710. A bill is saved unpaid, so 0.00
        ' is paid and 710.00 is due.
        Assert.Equal({Today & "|" & IdIn(Ui.LastMessage()) & "|Bill|" & reference & "|" & vendor & "|710.00|0.00|710.00"}, ExpenseList(reference))
    End Sub

    <Fact>
    Public Sub DeletePaymentVoucher()
        Ui.SignIn()
        Dim vendor = Unique("ACME ")
        NewVendor(vendor)
        Dim reference = Unique("INV")
        NewExpense(False, vendor, reference, 1)
        ExpenseList(reference)
        Ui.Run(Sub() OnFirstRow(Ui.App.frmmain.usrctrlexpenses.lstrecords, Ui.App.frmmain.usrctrlexpenses.mnudeleterecord))
        Assert.EndsWith("Success: The resource was deleted.", Ui.LastMessage())
        Assert.Empty(ExpenseList(reference))
    End Sub

    <Fact>
    Public Sub CancelExpenseReturnsToTheList()
        Ui.SignIn()
        Dim inFront = Ui.Read(Function()
                                  Ui.App.frmmain.btnexpenses.PerformClick()
                                  Ui.App.frmmain.usrctrlexpenses.mnucreatepaymentvoucher.PerformClick()
                                  Ui.App.frmmain.usrctrlcreateexpense.btncancel.PerformClick()
                                  Dim list = Ui.App.frmmain.usrctrlexpenses
                                  ' Child index 0 is the front of the parent's z-order, so cancel
                                  ' must bring the expense list forward and set the navigation
                                  ' text.
                                  Return list.Parent.Controls.GetChildIndex(list) = 0 AndAlso Ui.App.frmmain.lblnavigation.Text = "Home ➤ Expenses"
                              End Function)
        Assert.True(inFront)
    End Sub

    <Fact>
    Public Sub PayBillLowersItsBalance()
        Ui.SignIn()
        Dim vendor = Unique("ACME ")
        NewVendor(vendor)
        Dim reference = Unique("BILL")
        Dim id = NewExpense(True, vendor, reference, 5)
        ' A new bill of 5 × 100 + 10 = 510 starts with nothing paid.
        Assert.Equal({Today & "|" & id & "|Bill|" & reference & "|" & vendor & "|510.00|0.00|510.00"}, ExpenseList(reference))
        Dim openBalance = Ui.Read(Function()
                                      Ui.App.frmmain.usrctrlexpenses.mnupaybills.PerformClick()
                                      With Ui.App.frmmain.usrctrlpaybills
                                          PickVendor(.btnsearch, vendor)
                                          Dim row = .dtgrdbills.Rows(0)
                                          ' Makes the amount cell current before setting its value
                                          ' in code.
                                          .dtgrdbills.CurrentCell = row.Cells(5)
                                          ' Pays 200 toward the first open bill of this vendor,
                                          ' which is the bill just made.
                                          row.Cells(5).Value = "200"
                                          .txtdate.Value = Date.Today
                                          .cbopaymentmethods.Text = "CASH"
                                          .btnsave.PerformClick()
                                          ' Read after the save: the balance column shows 510 −
                                          ' 200 = 310.
                                          Return CStr(.dtgrdbills.Rows(0).Cells(4).Value)
                                      End With
                                  End Function)
        Assert.Matches("^Success: The payment # \d+ was created succesfully$", Ui.LastMessage())
        Assert.Equal("310.00", openBalance)
        Assert.Equal({Today & "|" & id & "|Bill|" & reference & "|" & vendor & "|510.00|200.00|310.00"}, ExpenseList(reference))
        ' A bill with payments is no longer editable.
        Ui.Run(Sub() OnFirstRow(Ui.App.frmmain.usrctrlexpenses.lstrecords, Ui.App.frmmain.usrctrlexpenses.mnueditrecord))
        Assert.Equal("Validation: The bill can not be edited due to payments applied to it.", Ui.LastMessage())
    End Sub

    ' ---------- Extensions: M-Pesa and SMS ----------

    <Fact>
    Public Sub MpesaListAndSearch()
        Ui.SignIn()
        Dim rows = Ui.Read(Function()
                               Dim screen = Ui.App.frmmain.usrctrlextensions
                               Ui.App.frmmain.btnextensions.PerformClick()
                               ' An empty search lists every seeded transaction, 3 in all.
                               ' Searching for a transaction code then narrows the list to its one
                               ' row.
                               Search(screen, screen.txtsearch, "")
                               Assert.Equal(3, screen.lstrecords.Items.Count)
                               Search(screen, screen.txtsearch, "QKA1B2C3D4")
                               Return ListRows(screen.lstrecords)
                           End Function)
        Assert.Equal({"1|QKA1B2C3D4|2026-11-02 09:15:22|JANE WANJIKU MWANGI|SAV0001|1,234.50|56,789.25"}, rows)
    End Sub

    ''' <summary>Extensions → MESSAGES, searched; also returns the SMS balance label.</summary>
    Private Shared Function MessageList(text As String, ByRef balance As String) As List(Of String)
        ' VB lambdas cannot use a ByRef parameter, so the label is caught in a local and copied to
        ' balance after Ui.Read returns.
        Dim label As String = ""
        Dim rows = Ui.Read(Function()
                               Dim screen = Ui.App.frmmain.usrctrlextensions
                               Ui.App.frmmain.btnextensions.PerformClick()
                               Handler(screen, "lblmessages_Click", EventArgs.Empty)
                               ' The balance label is read before the search, right after the
                               ' MESSAGES tab is opened.
                               label = screen.lblsmsbalance.Text
                               Search(screen, screen.txtsearch, text)
                               Return ListRows(screen.lstrecords)
                           End Function)
        balance = label
        Return rows
    End Function

    Private Shared Function SmsBalance(label As String) As Integer
        ' Strips the label prefix, so "SMS BALANCE: 120" gives 120.
        Return CInt(label.Replace("SMS BALANCE: ", ""))
    End Function

    ''' <summary>Clients → ADD → frmcreateclient.</summary>
    Private Shared Function NewClient(classification As String, phone As String) As Integer
        Ui.Run(Sub() Ui.App.frmmain.btnclients.PerformClick())
        ' The ADD click is posted, and the client form is filled only once it is visible.
        Ui.Post(Sub() Ui.App.frmmain.usrctrlclients.btnadd.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmcreateclient.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreateclient
                       .cbooffices.Text = "HEAD OFFICE"
                       .cboclienttypes.Text = "INDIVIDUAL"
                       .cboclassifications.Text = classification
                       .txtfirstname.Text = "MARY"
                       .txtlastname.Text = Unique("SMS")
                       .txtidno.Text = "5678"
                       ' Index 1 picks the second gender entry, so the test does not depend on the
                       ' item's text.
                       .cbogender.SelectedIndex = 1
                       .txtaddressline1.Text = "BOX 5"
                       .txtstate.Text = "KIAMBU"
                       .txttown.Text = "THIKA"
                       .txttelephone.Text = phone
                       .txtresidence.Text = "THIKA"
                       .cbocountries.Text = "KENYA"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        ' Waits for the client form to close before reading the success message with the new
        ' client's id.
        Ui.WaitClosed(Function() Ui.App.frmcreateclient)
        Assert.Matches("^Success: The client # \d+ was created succesfully$", Ui.LastMessage())
        Return IdIn(Ui.LastMessage())
    End Function

    Private Shared Function UniquePhone() As String
        ' Random.Next excludes its upper bound, so the 8 digits run from 10000000 to 99999998. The
        ' result is a 10-character number starting with 07.
        Return "07" & (New Random()).Next(10000000, 99999999).ToString()
    End Function

    <Fact>
    Public Sub BulkSmsQueuesOneMessagePerClientAndLowersTheBalance()
        Ui.SignIn()
        Dim phone = UniquePhone()
        NewClient("FARMER", phone)
        Dim label As String = Nothing
        MessageList("", label)
        ' The balance before sending, so its drop can be checked against the number of recipients.
        Dim before = SmsBalance(label)
        Dim text = Unique("Meeting on Friday ")
        Ui.Run(Sub()
                   Ui.App.frmmain.usrctrlextensions.btnadd.PerformClick()
                   With Ui.App.frmcreatemessage
                       .cboclientsclassifications.Text = "FARMER"
                       .txtmessage.Text = text
                       .btnsend.PerformClick()
                   End With
               End Sub)
        ' The queued message states how many clients received the message, and that count drives
        ' the checks below.
        Dim m = Regex.Match(Ui.LastMessage(), "^Success: The message was queued\. Total recipients (\d+)\.$")
        Assert.True(m.Success, Ui.LastMessage())
        Dim total = CInt(m.Groups(1).Value)
        Dim rows = MessageList(text, label)
        ' One queued row per recipient, each carrying the same unique text, so the search finds
        ' exactly that many.
        Assert.Equal(total, rows.Count)
        ' The new client's row has its phone and the text, and ends in N.
        Assert.Contains(rows, Function(r) r.Contains("|" & phone & "|" & text & "|N"))
        ' The balance falls by one per recipient. For example, a balance of 500 with 3 recipients
        ' becomes "SMS BALANCE: 497".
        Assert.Equal("SMS BALANCE: " & (before - total), label)
    End Sub

    ''' <summary>A client's account screen → SMS icon (picsend) → frmcreateindividualsms.</summary>
    Private Shared Function OpenIndividualSms(clientId As Integer) As String
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlclientaccount
                       ' The client screen must have its ResourceId set and its accounts loaded
                       ' before the SMS icon handler is called.
                       .ResourceId = clientId
                       .LoadAccounts()
                       Handler(Ui.App.frmmain.usrctrlclientaccount, "picsend_Click_1", EventArgs.Empty)
                   End With
               End Sub)
        ' Returns the phone filled into the SMS form, or "(not open)" when the form did not show,
        ' so a failing assert shows which case happened.
        Return Ui.Read(Function() If(Ui.App.frmcreateindividualsms.Visible, Ui.App.frmcreateindividualsms.txtphone.Text, "(not open)"))
    End Function

    <Fact>
    Public Sub IndividualSmsFromTheClientScreen()
        Ui.SignIn()
        Dim phone = UniquePhone()
        Dim id = NewClient("EMPLOYED", phone)
        Assert.Equal(phone, OpenIndividualSms(id))
        Dim text = Unique("Your loan is approved ")
        Ui.Run(Sub()
                   Ui.App.frmcreateindividualsms.txtmessage.Text = text
                   Ui.App.frmcreateindividualsms.btnsend.PerformClick()
               End Sub)
        Assert.Equal("Success: The message was queued.", Ui.LastMessage())
        ' The SMS form is hidden after a successful send.
        Assert.False(Ui.Read(Function() Ui.App.frmcreateindividualsms.Visible))
        Dim label As String = Nothing
        Dim rows = MessageList(phone, label)
        Assert.Single(rows)
        Assert.EndsWith("|" & phone & "|" & text & "|N", rows(0))
    End Sub

    <Fact>
    Public Sub EmptyIndividualSmsIsNotSent()
        Ui.SignIn()
        Dim phone = UniquePhone()
        Dim id = NewClient("EMPLOYED", phone)
        OpenIndividualSms(id)
        Ui.Run(Sub()
                   ' An empty message is refused with a validation message, and the form is then
                   ' closed with cancel.
                   Ui.App.frmcreateindividualsms.txtmessage.Text = ""
                   Ui.App.frmcreateindividualsms.btnsend.PerformClick()
               End Sub)
        Assert.Equal("Validation: Please enter the correct message.", Ui.LastMessage())
        Ui.Run(Sub() Ui.App.frmcreateindividualsms.btncancel.PerformClick())
        Dim label As String = Nothing
        ' Searching by the client's phone finds nothing, so the empty message was never queued.
        Assert.Empty(MessageList(phone, label))
    End Sub
End Class
