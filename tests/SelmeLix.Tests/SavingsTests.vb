Imports System.Globalization
Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>Savings accounts: list and open, create, deposit, withdraw, transfer, reverse, charges,
''' interest, notes, standing instructions and status, each through the program's own screens.</summary>
Public Class SavingsTests
    ''' <summary>The last name of the latest client made (unique).</summary>
    Private Shared lastName As String

    ' ---- helpers ----

    Private Shared Function IdIn(message As String) As Integer
        ' Takes the digits after the first "# ", so "Success: The account # 57 was created
        ' succesfully" gives 57; a message without that pattern gives an empty group, and CInt
        ' throws.
        Return CInt(Regex.Match(message, "# (\d+)").Groups(1).Value)
    End Function

    Private Shared Sub Invoke(target As Object, handler As String, e As EventArgs)
        ' The private event handler is found by name and called with the target as its own sender.
        ' This reaches key, focus and label-click handlers that have no public button to press.
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    Private Shared ReadOnly Property Account As SavingsAccountControl
        Get
            ' Every helper and test reads and drives this one savings account control on the main
            ' form.
            Return Ui.App.frmmain.usrctrlsavingsaccount
        End Get
    End Property

    ''' <summary>A new client, stored with the program's own request class and the fields
    ''' frmcreateclient sends (under Mono, frmcreateclient disposing itself inside ShowDialog leaves
    ''' frmmain disabled, so the dialog is not used here); a business named lastName when business is True.</summary>
    Private Shared Function Client(Optional business As Boolean = False) As Integer
        ' Signing in here means every test that starts with Client() is signed in. Each call also
        ' replaces lastName, so a test that needs an earlier client's name must copy it before
        ' calling again.
        Ui.SignIn()
        lastName = "SAV" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Return Ui.Read(Function()
                           Dim r As New JSONRequest With {.ResourcePath = "clients"}
                           ' The JSON is written by hand. A business client gets type 2 and takes
                           ' lastName as its business name with empty personal names; an
                           ' individual is MARY with lastName as last name.
                           r.CreateRecord("{""office_id"":1,""created_on"":""" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & """,""client_type_id"":" & If(business, 2, 1) & ",""classification_type_id"":1," &
                                          """first_name"":""" & If(business, "", "MARY") & """,""middle_name"":"""",""last_name"":""" & If(business, "", lastName) & """,""business_name"":""" & If(business, lastName, "") & """,""dob"":""1990-01-01""," &
                                          """national_id_no"":""4321"",""gender"":""F"",""address_line_1"":""BOX 2"",""address_line_2"":"""",""state"":""NAIROBI""," &
                                          """city"":""NAIROBI"",""zip"":"""",""telephone"":""0711000000"",""residence"":""KILIMANI"",""email_address"":"""",""country_id"":1}")
                           Return CInt(r.JsonObj("client_id"))
                       End Function)
    End Function

    ''' <summary>Client screen → ADD ACCOUNT → Create Savings Account → the seed product → save (unless
    ''' told not to; then 0); then opens the account as the accounts list does.</summary>
    Private Shared Function NewAccount(clientId As Integer, Optional createdOn As Date = Nothing, Optional check As Action(Of CreateSavingsAccountControl) = Nothing, Optional save As Boolean = True) As Integer
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlclientaccount
                       .ResourceId = clientId
                       .LoadAccounts()
                       .mnucreatesavingsaccount.PerformClick()
                   End With
                   With Ui.App.frmmain.usrctrlcreatesavingsaccount
                       ' A createdOn left at Nothing equals the default Date, so the account is
                       ' dated today; the interest test passes an earlier date.
                       .txtdate.Value = If(createdOn = Nothing, Date.Today, createdOn)
                       .cboproducts.Text = "ORDINARY SAVINGS"
                       .cboautopayinterest.Text = "RE-INVESTMENT PLAN"
                       ' The check runs after the product is chosen and before saving, so it sees
                       ' the product's terms and charges as the form shows them.
                       If check IsNot Nothing Then check(Ui.App.frmmain.usrctrlcreatesavingsaccount)
                       If save Then .btnsave.PerformClick()
                   End With
               End Sub)
        ' An unsaved account leaves the create screen in front for the caller and returns 0
        ' instead of an id.
        If Not save Then Return 0
        Assert.Matches("Success: The account # \d+ was created succesfully", Ui.LastMessage())
        Dim id = IdIn(Ui.LastMessage())
        Open(id)
        Return id
    End Function

    Private Shared Sub Open(accountId As Integer)
        Ui.Run(Sub()
                   With Account
                       .BringToFront()
                       .ResourceId = accountId
                       ' Resetting the page to 1 before ShowAccount makes the account open on its
                       ' first page of rows, whatever page was shown before.
                       .usrctrlpagination.Page = 1
                       .ShowAccount()
                   End With
               End Sub)
    End Sub

    ''' <summary>DEPOSIT or WITHDRAW → frmcreatetransaction → CASH, amount → save (a refused one is closed).</summary>
    Private Shared Sub Transact(button As Func(Of SavingsAccountControl, Button), amount As Double, Optional day As Date = Nothing)
        ' The button is posted and the test waits for frmcreatetransaction to become visible
        ' before filling it, since the button opens it as a dialog.
        Ui.Post(Sub() button(Account).PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmcreatetransaction.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreatetransaction
                       .txtdate.Value = If(day = Nothing, Date.Today, day)
                       .cbopaymentmethods.SelectedValue = 1
                       .txtamount.Text = amount.ToString(CultureInfo.CurrentCulture)
                       .btnsave.PerformClick()
                       ' A refused transaction leaves the form open with the error as the last
                       ' message. Closing it lets WaitClosed return so the next step can run.
                       If .Visible Then .Close()
                   End With
               End Sub)
        Ui.WaitClosed(Function() Ui.App.frmcreatetransaction)
    End Sub

    Private Shared Function Balance() As String
        Return Ui.Read(Function() Account.lblaccountbalance.Text)
    End Function

    Private Shared Function Rows() As List(Of String())
        ' Each list item becomes an array of its subitem texts, and the item's own text comes
        ' first at index 0.
        Return Ui.Read(Function() Account.lstrecords.Items.Cast(Of ListViewItem)() _
            .Select(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()).ToList())
    End Function

    Private Shared Sub SelectRow(index As Integer)
        Ui.Run(Sub()
                   With Account.lstrecords
                       ' The row-menu actions used here, reverse, edit and delete, work on the row
                       ' selected this way.
                       .Focus()
                       .Items(index).Selected = True
                   End With
               End Sub)
    End Sub

    ''' <summary>Opens a modal form with an action on the UI thread, fills it and closes what stays open.</summary>
    Private Shared Sub Dialog(open As Action, form As Func(Of Form), fill As Action(Of Form))
        ' The open action is posted rather than run because it shows a modal form. Once that form
        ' is visible, fill runs, and the form is closed if it is still open, for example after a
        ' refused save.
        Ui.Post(open)
        Ui.WaitUntil(Function() form().Visible)
        Ui.Run(Sub()
                   Dim f = form()
                   fill(f)
                   If f.Visible Then f.Close()
               End Sub)
        Ui.WaitClosed(form)
    End Sub

    ' ---- jobs ----

    <Fact>
    Public Sub ListFilterAndOpenSavingsAccount()
        Dim id = NewAccount(Client())
        Ui.Run(Sub()
                   Ui.App.frmmain.btnaccounts.PerformClick()
                   With Ui.App.frmmain.usrctrlaccounts
                       .cboaccountstatus.Text = "APPROVED"
                       .txtsearch.Text = lastName
                       ' Enter in the search box is sent straight to its KeyDown handler to run
                       ' the search by name.
                       Invoke(Ui.App.frmmain.usrctrlaccounts, "txtsearch_KeyDown", New KeyEventArgs(Keys.Enter))
                   End With
               End Sub)
        Dim cells = Ui.Read(Function() Ui.App.frmmain.usrctrlaccounts.lstrecords.Items.Cast(Of ListViewItem)().Single().SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text).ToArray())
        ' The client name has two spaces because the middle name is empty, and a new account holds
        ' KES 0.00.
        Assert.Equal({id.ToString(), "HEAD OFFICE", "MARY  " & lastName, "ORDINARY SAVINGS", "KES 0.00", "APPROVED"}, cells)
        ' Another status filter leaves it out.
        Ui.Run(Sub() Ui.App.frmmain.usrctrlaccounts.cboaccountstatus.Text = "CLOSED")
        Assert.Equal(0, Ui.Read(Function() Ui.App.frmmain.usrctrlaccounts.lstrecords.Items.Count))
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlaccounts
                       .cboaccountstatus.Text = "ALL STATUSES"
                       ' ALL STATUSES brings the row back; selecting it and invoking the
                       ' double-click handler opens the account as a user would.
                       .lstrecords.Items(0).Selected = True
                       Invoke(Ui.App.frmmain.usrctrlaccounts, "lstrecords_DoubleClick", EventArgs.Empty)
                   End With
               End Sub)
        Assert.Equal("ACCOUNT ID : " & id, Ui.Read(Function() Account.lblcustomerid.Text))
        Assert.Equal("MARY  " & lastName, Ui.Read(Function() Account.lblclientname.Text))
        Assert.Equal("ORDINARY SAVINGS", Ui.Read(Function() Account.lblproductname.Text))
    End Sub

    <Fact>
    Public Sub CreateSavingsAccountShowsProductTermsAndCopiesItsCharges()
        Dim preview As String() = Nothing, minimum As String = Nothing, method As String = Nothing
        ' The product's terms and its first charge are read from the create screen before saving.
        NewAccount(Client(), check:=Sub(c)
                                        minimum = c.txtminoperatingbalance.Text
                                        method = c.txtinterestcalculationmethod.Text
                                        preview = c.lstcharges.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()
                                    End Sub)
        Assert.Equal("KES 500.00", minimum)
        Assert.Equal("MINIMUM BALANCE", method)
        Assert.Equal({"FEE", "WITHDRAWAL FEE", "ONE TIME", "WITHDRAWAL", "KES 50.00"}, preview)
        Ui.Run(Sub() Account.btncharges.PerformClick())
        ' After saving, the account's own charge list holds one row copied from the product's
        ' withdrawal fee; Skip(1) drops the first column so that only the charge's details are
        ' compared.
        Assert.Equal({"WITHDRAWAL FEE", "FEE", "WITHDRAWAL", "KES 50.00", "Y"}, Rows().Single().Skip(1).ToArray())
    End Sub

    <Fact>
    Public Sub CancelCreateSavingsAccountReturnsToTheClientWithNothingSaved()
        NewAccount(Client(), save:=False)
        Ui.Run(Sub()
                   ' Cancel must bring the client's accounts back in front, which is child index 0
                   ' of the parent, and that client must still have no accounts.
                   Ui.App.frmmain.usrctrlcreatesavingsaccount.btncancel.PerformClick()
                   Dim accounts = Ui.App.frmmain.usrctrlclientaccount
                   Assert.Equal(0, accounts.Parent.Controls.GetChildIndex(accounts))
                   Assert.Equal(0, accounts.lstrecords.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub DepositAndWithdrawKeepTheMinimumBalance()
        NewAccount(Client())
        Transact(Function(a) a.btndeposit, 10000)
        Assert.Equal("Success: The transaction was created succesfully.", Ui.LastMessage())
        Transact(Function(a) a.bntwithdraw, 1000)
        ' 10,000 − 1,000 − the 50 fee = 8,950. In the rows, column 3 holds credits, column 4
        ' debits and column 5 the running balance.
        Assert.Equal("KES 8,950.00", Balance())
        ' Deposit, withdrawal and its fee, each with the running balance.
        Dim list = Rows()
        Assert.Equal({"CASH DEPOSIT", "10,000.00", "", "10,000.00"}, {list(0)(2).TrimEnd(), list(0)(3), list(0)(4), list(0)(5)})
        Assert.Equal({"1,000.00", "9,000.00"}, {list(1)(4), list(1)(5)})
        Assert.Equal({"WITHDRAWAL FEE", "50.00", "8,950.00"}, {list(2)(2), list(2)(4), list(2)(5)})
        ' 8,500 + 50 fee would leave 400, below the product's 500.
        Transact(Function(a) a.bntwithdraw, 8500)
        Assert.StartsWith("Error: Sorry, the withdrawal of KES 8,500.00 (charges KES 50.00) would leave KES 400.00", Ui.LastMessage())
        Assert.Contains("below the minimum operating balance of KES 500.00", Ui.LastMessage())
        ' The refused withdrawal leaves the balance unchanged.
        Assert.Equal("KES 8,950.00", Balance())
    End Sub

    <Fact>
    Public Sub TransferToABusinessAccount()
        ' The business account is made first and lastName is copied right away, because the second
        ' Client() call replaces it.
        Dim target = NewAccount(Client(business:=True))
        Dim business = lastName, shown As String = Nothing
        Dim source = NewAccount(Client())
        Transact(Function(a) a.btndeposit, 5000)
        Dialog(Sub() Account.btntransfer.PerformClick(), Function() Ui.App.frmcreatetransfer,
               Sub(f)
                   With CType(f, frmcreatetransfer)
                       .txtdate.Value = Date.Today
                       .txttransferaccountid.Text = target.ToString()
                       ' Invoking the LostFocus handler looks up the typed account id and fills in
                       ' its client name, which must be the business name.
                       Invoke(f, "txttransferaccountid_LostFocus", EventArgs.Empty)
                       shown = .txtclientname.Text
                       .txtamount.Text = "2000"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal(business, shown)
        Assert.Equal("Success: The transaction was created succesfully.", Ui.LastMessage())
        Assert.Equal("KES 3,000.00", Balance())
        ' The newest row comes last in each account: the source shows TRANSFER TO and the target
        ' shows TRANSFER FROM.
        Assert.StartsWith("TRANSFER TO " & target, Rows().Last()(2))
        Open(target)
        Assert.Equal("KES 2,000.00", Balance())
        Assert.StartsWith("TRANSFER FROM " & source, Rows().Last()(2))
    End Sub

    <Fact>
    Public Sub ReverseADeposit()
        NewAccount(Client())
        Transact(Function(a) a.btndeposit, 700)
        SelectRow(0)
        Ui.Run(Sub() Account.mnureversetransaction.PerformClick())
        ' The reversal message begins with "200 ", unlike the other success messages.
        Assert.Equal("200 Success: The transaction was reversed.", Ui.LastMessage())
        Dim last = Rows().Last()
        Assert.StartsWith("REVERSED CASH DEPOSIT", last(2))
        ' The reversal posts 700 as a debit, which takes the balance back to 0.00.
        Assert.Equal({"", "700.00", "0.00"}, last.Skip(3).ToArray())
        Assert.Equal("KES 0.00", Balance())
        ' A second reversal of the same deposit is refused.
        SelectRow(0)
        Ui.Run(Sub() Account.mnureversetransaction.PerformClick())
        Assert.EndsWith("was already reversed.", Ui.LastMessage())
    End Sub

    <Fact>
    Public Sub ApplyEditAndDeleteACharge()
        Dim name = "LEDGER FEE " & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        NewAccount(Client())
        Transact(Function(a) a.btndeposit, 1000)
        ' A manual savings charge, made with the program's own request class.
        Dim chargeId = Ui.Read(Function()
                                   Dim r As New JSONRequest With {.ResourcePath = "charges"}
                                   ' A MANUAL, FIXED AMOUNT savings charge of 120 is made with the
                                   ' program's own request class, so it can be applied by hand
                                   ' from the account.
                                   r.CreateRecord("{""charge_name"":""" & name & """,""applies_to"":""SAVINGS"",""charge_type"":""FEE"",""frequency"":""ONE TIME"",""time_of_charge"":""MANUAL"",""calculation_method"":""FIXED AMOUNT"",""amount_or_rate"":120,""rate_basis"":""N/A"",""is_active"":""Y"",""gl_account_id"":12,""currency_id"":1,""min_charge"":0,""max_charge"":0,""grace_period"":0}")
                                   Return CInt(r.JsonObj("charge_id"))
                               End Function)
        Dialog(Sub() Account.btnaddcharge.PerformClick(), Function() Ui.App.frmapplycharge,
               Sub(f)
                   With CType(f, frmapplycharge)
                       .cbocharges.SelectedValue = chargeId
                       .txtdate.Value = Date.Today
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Success: The charge was created succesfully.", Ui.Messages(Ui.Messages.Count - 1))
        ' Applying it takes 120 from the 1,000 deposit, which leaves 880. Rows are then found by
        ' the charge name in column 1, since their position is not fixed.
        Assert.Equal("KES 880.00", Balance())
        Dim index = Rows().FindIndex(Function(r) r(1) = name)
        Assert.Equal("KES 120.00", Rows()(index)(4))

        ' Edit Charge opens frmapplycharge for the account charge; saving changes its amount.
        SelectRow(index)
        Ui.Run(Sub() Account.mnueditcharge.PerformClick())
        Ui.Run(Sub()
                   Dim f = Application.OpenForms.OfType(Of frmapplycharge)().Single(Function(x) x.Visible)
                   ' The shared charge form shows &UPDATE when it opens for an existing account
                   ' charge.
                   Assert.Equal("&UPDATE", f.btnsave.Text)
                   f.txtamountorrate.Text = "200"
                   f.btnsave.PerformClick()
               End Sub)
        Assert.Equal("Success: The charge was updated succesfully.", Ui.LastMessage())
        index = Rows().FindIndex(Function(r) r(1) = name)
        Assert.Equal("KES 200.00", Rows()(index)(4))

        ' Deleting it gives back what applying it took.
        SelectRow(index)
        Ui.Run(Sub() Account.mnudeletecharge.PerformClick())
        Assert.DoesNotContain(Rows(), Function(r) r(1) = name)
        ' Once the charge is deleted the balance is back at 1,000.
        Assert.Equal("KES 1,000.00", Balance())
    End Sub

    <Fact>
    Public Sub InterestIsAccruedAndPaidOutOnThePayoutPlan()
        ' The account opens on the first day of the month three months back, so exactly three
        ' months are complete.
        Dim opened = New Date(Date.Today.Year, Date.Today.Month, 1).AddMonths(-3)
        NewAccount(Client(), opened)
        Transact(Function(a) a.btndeposit, 10000, opened)
        ' The payout plan (frminterestplan).
        Dialog(Sub() Invoke(Account, "lblautopayoffinterest_Click", EventArgs.Empty), Function() Ui.App.frminterestplan,
               Sub(f)
                   CType(f, frminterestplan).cbointerestplans.Text = "PAYOUT PLAN"
                   CType(f, frminterestplan).btnsave.PerformClick()
               End Sub)
        Assert.Equal("PAYOUT PLAN", Ui.Read(Function() Account.lblautopayoffinterest.Text))

        ' One row per completed month: 6% a year on the month's minimum balance.
        Ui.Run(Sub() Account.InterestToolStripMenuItem.PerformClick())
        Dim list = Rows()
        Assert.Equal(3, list.Count)
        Dim days = Date.DaysInMonth(opened.Year, opened.Month)
        ' For a 30-day month, 10,000 × 0.06 × 30 / 365 = 49.315, which rounds to 49.32. The last
        ' column, N, marks the interest as not yet posted.
        Assert.Equal({"10,000.00", "6.00%", Math.Round(10000 * 0.06 * days / 365, 2).ToString("#,##0.00"), "N"}, list(0).Skip(1).ToArray())
        ' The interest label must equal the sum of the interest column over all three months.
        Dim total = list.Sum(Function(r) CDbl(r(3)))
        Assert.Equal("KES " & total.ToString("#,##0.00"), Ui.Read(Function() Account.lblinterest.Text))

        Dim unposted As String = Nothing
        Dialog(Sub() Invoke(Account, "lblinterest_Click", EventArgs.Empty), Function() Ui.App.frmpostinterest,
               Sub(f)
                   unposted = CType(f, frmpostinterest).txtunpostedinterest.Text
                   CType(f, frmpostinterest).btnsave.PerformClick()
               End Sub)
        ' The post-interest form shows the same unposted total.
        Assert.Equal("KES " & total.ToString("#,##0.00"), unposted)
        Assert.Equal("Success: The interest was posted succesfully.", Ui.LastMessage())
        Assert.Equal("KES 0.00", Ui.Read(Function() Account.lblinterest.Text))
        ' Credited, then paid out at once: the balance stays.
        list = Rows()
        ' After posting, the interest row is a credit of the total; with the payout plan it is
        ' followed by a cash withdrawal of the same amount.
        Assert.Equal({"INTEREST", total.ToString("#,##0.00")}, {list(1)(2), list(1)(3)})
        Assert.StartsWith("CASH WITHDRAWAL", list(2)(2))
        Assert.Equal("KES 10,000.00", Balance())
    End Sub

    <Fact>
    Public Sub CreateAndEditNotesAndShowPageOneAfterSaving()
        Dim id = NewAccount(Client())
        ' 21 older notes, made with the program's own request class, fill two pages.
        Ui.Run(Sub()
                   ' The 21 notes dated 2025-01-01 are older than today's note, which must then
                   ' sort first; 21 rows fill two pages.
                   For i = 1 To 21
                       Dim r As New JSONRequest With {.ResourcePath = "savings_accounts_notes"}
                       r.CreateRecord("{""created_on"":""2025-01-01"",""narration"":""OLD NOTE " & i & """,""account_id"":" & id & "}")
                   Next
                   Account.ViewNotesToolStripMenuItem.PerformClick()
                   Account.usrctrlpagination.btnnext.PerformClick()
               End Sub)
        Assert.Equal("Page 2 of 2", Ui.Read(Function() Account.usrctrlpagination.lblnavigation.Text))

        Ui.Run(Sub()
                   Account.CreateNoteToolStripMenuItem.PerformClick()
                   With Ui.App.frmcreatesavingsnotes
                       .txtdate.Value = Date.Today
                       .txtnarration.Text = "CALLED THE MEMBER"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Success: The note was created succesfully", Ui.LastMessage())
        ' Saving a note returns the list to page 1, with the newest note at the top.
        Assert.Equal("Page 1 of 2", Ui.Read(Function() Account.usrctrlpagination.lblnavigation.Text))
        Assert.Equal({Date.Today.ToString("yyyy-MM-dd"), "CALLED THE MEMBER"}, Rows()(0))

        SelectRow(0)
        Ui.Run(Sub()
                   Account.mnueditnote.PerformClick()
                   With Ui.App.frmcreatesavingsnotes
                       .txtnarration.Text = "CALLED THE MEMBER TWICE"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Success: The note was updated succesfully.", Ui.LastMessage())
        ' The edit keeps its place at the top and changes only the narration.
        Assert.Equal("CALLED THE MEMBER TWICE", Rows()(0)(1))
    End Sub

    <Fact>
    Public Sub CreateListAndEditAStandingInstruction()
        Dim target = NewAccount(Client())
        ' The second account is the one left open by NewAccount, so the instruction is made on it
        ' and credits the first account.
        NewAccount(Client())
        Ui.Run(Sub()
                   Account.CreateAStandingInstructionToolStripMenuItem.PerformClick()
                   With Ui.App.frmcreatestandinginstructions
                       .txtdate.Value = Date.Today
                       .txtcreditaccountid.Text = target.ToString()
                       .cbocreditaccounttype.Text = "SAVINGS"
                       .txtstartdate.Value = Date.Today
                       .txtenddate.Value = Date.Today.AddYears(1)
                       .txtamountorshares.Text = "500"
                       .cbofrequency.Text = "MONTHLY"
                       .txtdayofthemonth.Text = "5"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Success: The record was created succesfully", Ui.LastMessage())
        Assert.Equal({Date.Today.ToString("yyyy-MM-dd"), target.ToString(), "SAVINGS", "500", "Y"}, Rows().Single())

        ' Edit opens it filled; saving keeps the dates and changes the amount.
        SelectRow(0)
        Ui.Run(Sub()
                   Account.mnueditstandinginstruction.PerformClick()
                   With Ui.App.frmcreatestandinginstructions
                       ' The edit form opens with the saved end date, credit account and amount.
                       Assert.Equal({Date.Today.AddYears(1), target.ToString(), "500"}, { .txtenddate.Value.Date, .txtcreditaccountid.Text, .txtamountorshares.Text})
                       .txtamountorshares.Text = "750"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Success: The record was updated succesfully.", Ui.LastMessage())
        Assert.Equal({Date.Today.ToString("yyyy-MM-dd"), target.ToString(), "SAVINGS", "750", "Y"}, Rows().Single())
    End Sub

    <Fact>
    Public Sub CancelOrCloseTheStatusDialogAndADepositOpensNext()
        NewAccount(Client())
        ' Both ways of dismissing the status dialog are tried. In each case a deposit made
        ' afterwards must still open and succeed, so the dismissed dialog leaves nothing that
        ' blocks the next one.
        For Each button In {Function(f As frmaccountstatus) f.btncancel, Function(f As frmaccountstatus) f.btnclose}
            Dialog(Sub() Invoke(Account, "lblaccountstatus_Click", EventArgs.Empty), Function() Ui.App.frmaccountstatus,
                   Sub(f) button(CType(f, frmaccountstatus)).PerformClick())
            Transact(Function(a) a.btndeposit, 100)
            Assert.Equal("Success: The transaction was created succesfully.", Ui.LastMessage())
        Next
    End Sub

    <Fact>
    Public Sub CloseAnAccountFromTheMoreMenuAndNothingMoreIsPaidIn()
        Dim id = NewAccount(Client())
        ' The More menu's status item opens the same frmaccountstatus as the status label does.
        Dialog(Sub() Account.ToolStripMenuItem2.PerformClick(), Function() Ui.App.frmaccountstatus,
               Sub(f)
                   With CType(f, frmaccountstatus)
                       .txtdate.Value = Date.Today
                       .cboaccountstatus.Text = "CLOSED"
                       .txtnarration.Text = "MEMBER LEFT"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Assert.Equal("CLOSED", Ui.Read(Function() Account.lblaccountstatus.Text))
        ' On a closed account the deposit is refused with this error, and Transact closes the form
        ' left open.
        Transact(Function(a) a.btndeposit, 100)
        Assert.Equal("Error: The savings account # " & id & " is closed; no transactions can be made on it.", Ui.LastMessage())
    End Sub
End Class
