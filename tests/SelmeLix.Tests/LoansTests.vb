Imports System.Reflection

''' <summary>Loan accounts: create (with the product's charges and the schedule preview), list, open,
''' disburse, repay, reverse, account charges, status, and repaid loans on the client's screen.
''' Every test makes its own client and loan (CreateLoanAccountControl) on the seeded
''' product DEVELOPMENT LOAN (reducing balance, monthly, 2% processing fee at disbursal).</summary>
Public Class LoansTests
    Private Const Product As String = "DEVELOPMENT LOAN"

    ''' <summary>Calls a private event handler of a control or form, as the user's click or key would.</summary>
    Private Shared Sub Handler(target As Object, name As String, Optional e As EventArgs = Nothing)
        ' Looks the handler up among the non-public instance methods and calls it with the target
        ' itself as sender, using EventArgs.Empty when no e is given. A misspelt name makes
        ' GetMethod return Nothing, so the call then fails with a NullReferenceException rather
        ' than a missing-member error.
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Texts(lst As ListView) As List(Of String)
        ' Flattens each row to its sub-item texts joined by "|", the item's own text being the
        ' first sub-item. A schedule row then reads like "1|date|3,960.27|120.00|4,080.27", which
        ' can be compared as one string or split again on "|".
        Return lst.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
    End Function

    ''' <summary>Messages shown since a count, as "title: text".</summary>
    Private Shared Function Since(count As Integer) As String
        ' Skip and String.Join both walk the list inside the SyncLock, so the whole join is done
        ' while the lock on the list object is held.
        SyncLock Ui.Messages
            ' Entries are joined with " / ", so several messages from one action can be matched as
            ' a single string, as the reversal test does.
            Return String.Join(" / ", Ui.Messages.Skip(count))
        End SyncLock
    End Function

    ''' <summary>A new person, stored with the program's own request class and the body frmcreateclient
    ''' sends (under Mono, frmcreateclient disposing itself inside ShowDialog leaves frmmain disabled, so
    ''' the dialog is not used here); returns (client id, last name).</summary>
    Private Shared Function NewClient() As Tuple(Of Integer, String)
        Ui.SignIn()
        ' An 8-character uppercase hex suffix makes the last name unique, so a later search by it
        ' finds only this client.
        Dim last = "LN" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpperInvariant()
        Dim id = Ui.Read(Function()
                             Dim r As New JSONRequest With {.ResourcePath = "clients"}
                             ' The national id reuses the suffix behind a "2". For example, last
                             ' name "LN0A1B2C3D" gives national id "20A1B2C3D", so it is unique as
                             ' well.
                             r.CreateRecord("{""office_id"":1,""created_on"":""" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & """,""client_type_id"":1,""classification_type_id"":1," &
                                            """first_name"":""AMANI"",""middle_name"":"""",""last_name"":""" & last & """,""business_name"":"""",""dob"":""1990-05-01""," &
                                            """national_id_no"":""2" & last.Substring(2) & """,""gender"":""F"",""address_line_1"":""P.O. BOX 1"",""address_line_2"":"""",""state"":""NAIROBI""," &
                                            """city"":""NAIROBI"",""zip"":"""",""telephone"":""0722000111"",""residence"":""KILIMANI"",""email_address"":"""",""country_id"":1}")
                             ' The new id comes from the "client_id" field of the parsed response;
                             ' CInt throws if that field is missing or not numeric.
                             Return CInt(r.JsonObj("client_id"))
                         End Function)
        Return Tuple.Create(id, last)
    End Function

    ''' <summary>Opens the client's screen (usrctrlclientaccount) and fills the create-loan screen from it
    ''' through ADD ACCOUNT → Create Loan Account; saves unless told not to. Returns the preview rows
    ''' and the new account id (0 when not saved).</summary>
    Private Shared Function NewLoan(clientId As Integer, principal As String, repayments As String, Optional save As Boolean = True) As Tuple(Of List(Of String), Integer)
        ' The message count is taken before any click, so Since below returns only what this save
        ' produced.
        Dim before = Ui.Messages.Count
        Dim preview As List(Of String) = Nothing
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlclientaccount
                       ' Setting ResourceId and then calling LoadAccounts shows this client's
                       ' screen, and the create-loan menu item is clicked from there.
                       .ResourceId = clientId
                       .LoadAccounts()
                       .mnucreateloanaccount.PerformClick()
                   End With
                   With Ui.App.frmmain.usrctrlcreateloanaccount
                       .txtdate.Value = Date.Today
                       .cboproducts.Text = Product
                       .txtprincipal.Text = principal
                       ' 12% a year over monthly repayments is 1% a month, so on a 12,000
                       ' principal the first row's interest is 120.00.
                       .txtannualinterestrate.Text = "12"
                       .txtrepayments.Text = repayments
                       .txtfirstpaymentdate.Value = Date.Today.AddMonths(1)
                       ' The preview is read before saving; with save:=False it is returned
                       ' together with account id 0.
                       preview = Texts(.lstschedule)
                       If save Then .btnsave.PerformClick()
                   End With
               End Sub)
        If Not save Then Return Tuple.Create(preview, 0)
        Dim msg = Since(before)
        ' The account id is taken from the success text. When no such message appeared, the assert
        ' fails and shows every message since the click.
        Dim m = Text.RegularExpressions.Regex.Match(msg, "The account # (\d+) was created")
        Assert.True(m.Success, msg)
        Return Tuple.Create(preview, CInt(m.Groups(1).Value))
    End Function

    ''' <summary>Opens a loan account on the loan screen, as a double-click on the client's LOANS ACCOUNTS row does.</summary>
    Private Shared Sub Open(accountId As Integer)
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlloanaccount
                       .ResourceId = accountId
                       ' The page is set to 1 before ShowAccount, so the loan opens on its first
                       ' page whatever page was last shown on this screen.
                       .usrctrlpagination.Page = 1
                       .ShowAccount()
                       .BringToFront()
                   End With
               End Sub)
    End Sub

    ''' <summary>Fills frmcreatetransaction (opened by DISBURSE or MAKE PAYMENT) with a cash transaction of
    ''' today; amount Nothing keeps the locked disbursal amount. Returns the messages of the save, once
    ''' the dialog has ended (frmmain is enabled again).</summary>
    Private Shared Function Transact(button As Func(Of Button), amount As String) As String
        Dim before = Ui.Messages.Count
        ' The click is handed to Ui.Post, and the fields are filled only after
        ' frmcreatetransaction is seen visible on the next line.
        Ui.Post(Sub() button().PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmcreatetransaction.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmcreatetransaction
                       .txtdate.Value = Date.Today
                       .cbopaymentmethods.Text = "CASH"
                       ' With Nothing, txtamount keeps what the dialog filled in. For a disbursal
                       ' of a 12,000 loan that is 11,760.00.
                       If amount IsNot Nothing Then .txtamount.Text = amount
                       .btnsave.PerformClick()
                       ' A refused save leaves the dialog open. Closing it lets WaitClosed end,
                       ' and Since still returns the refusal message.
                       If .Visible Then .Close()
                   End With
               End Sub)
        ' Messages are read only after the dialog has closed, so everything the save produced is
        ' included.
        Ui.WaitClosed(Function() Ui.App.frmcreatetransaction)
        Return Since(before)
    End Function

    Private Shared Function Disburse() As String
        Return Transact(Function() Ui.App.frmmain.usrctrlloanaccount.btndisburse, Nothing)
    End Function

    Private Shared Function Pay(amount As String) As String
        Return Transact(Function() Ui.App.frmmain.usrctrlloanaccount.btnmakepayment, amount)
    End Function

    ''' <summary>
    ''' The button picks which records lstrecords shows (schedule, transactions or charges), and its
    ''' rows are read straight after the click.
    ''' </summary>
    Private Shared Function View(button As Func(Of LoanAccountControl, Button)) As List(Of String)
        Return Ui.Read(Function()
                           Dim ctl = Ui.App.frmmain.usrctrlloanaccount
                           button(ctl).PerformClick()
                           Return Texts(ctl.lstrecords)
                       End Function)
    End Function

    Private Shared Function Header() As String
        ' The balance label and the status label joined by one space, for example "KES 12,240.80
        ' DISBURSED".
        Return Ui.Read(Function() Ui.App.frmmain.usrctrlloanaccount.lblaccountbalance.Text & " " & Ui.App.frmmain.usrctrlloanaccount.lblaccountstatus.Text)
    End Function

    <Fact>
    Public Sub CreateLoanAccountListsProductChargesAndKeepsThePreviewSchedule()
        Dim client = NewClient()
        ' The form is filled but not saved, so the charge list and schedule are read from the
        ' create screen as they stand before saving.
        NewLoan(client.Item1, "12000", "3", save:=False)
        Dim charges = Ui.Read(Function() Texts(Ui.App.frmmain.usrctrlcreateloanaccount.lstcharges))
        Assert.Equal({"FEE|LOAN PROCESSING FEE|ONE TIME|DISBURSEMENT|2.00% OF LOAN AMOUNT"}, charges)
        ' With the rate cleared, the reducing-balance rows split the principal evenly.
        Dim even = Ui.Read(Function()
                               Ui.App.frmmain.usrctrlcreateloanaccount.txtannualinterestrate.Text = ""
                               Return Texts(Ui.App.frmmain.usrctrlcreateloanaccount.lstschedule)
                           End Function)
        ' With the rate cleared, each of the three rows is 12,000 / 3 = 4,000.00 principal and
        ' 0.00 interest. The third row falls due three months from today.
        Assert.Equal("3|" & CStr(Date.Today.AddMonths(3)) & "|4,000.00|0.00|4,000.00", even(2))
        ' The same client gets a saved loan, because NewLoan fills every field again, putting the
        ' rate back to 12.
        Dim loan = NewLoan(client.Item1, "12000", "3")
        Assert.Equal(3, loan.Item1.Count)
        ' The first row is interest 120.00 plus principal 3,960.27, making 4,080.27. The three
        ' totals 4,080.27 + 4,080.27 + 4,080.26 add up to the 12,240.80 owed after disbursal.
        Assert.Equal("1|" & CStr(Date.Today.AddMonths(1)) & "|3,960.27|120.00|4,080.27", loan.Item1(0))

        ' Back on the client's screen the new loan is listed; opening it shows its schedule.
        Dim row = Ui.Read(Function() Texts(Ui.App.frmmain.usrctrlclientaccount.lstrecords).FirstOrDefault(Function(t) t.StartsWith(loan.Item2 & "|")))
        Assert.EndsWith("|" & Product & "|APPROVED|KES 0.00", row)
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlclientaccount
                       ' The row whose first column is the account id is selected before the
                       ' double-click handler is called.
                       .lstrecords.Items.Cast(Of ListViewItem).First(Function(i) i.Text = CStr(loan.Item2)).Selected = True
                       Handler(Ui.App.frmmain.usrctrlclientaccount, "lstrecords_DoubleClick")
                   End With
               End Sub)
        Dim schedule = View(Function(c) c.btnschedule)
        For i = 0 To 2
            Dim p = loan.Item1(i).Split("|"c), s = schedule(i).Split("|"c)
            ' The opened schedule keeps the preview's number, date, principal and interest. It
            ' inserts two 0.00 columns before the total, then has 0.00 paid, and repeats the total
            ' as still owed.
            Assert.Equal({p(0), p(1), p(2), p(3), "0.00", "0.00", p(4), "0.00", p(4)}, s)
        Next
        ' Saved but not yet disbursed: balance 0.00 and status APPROVED.
        Assert.Equal("KES 0.00 APPROVED", Header())
    End Sub

    <Fact>
    Public Sub CancelLoanAccountCreationReturnsToTheClientWithNothingSaved()
        NewLoan(NewClient().Item1, "12000", "6", save:=False)
        Ui.Run(Sub()
                   ' Button1 is pressed. The asserts after it check that it brings the client's
                   ' screen back with nothing saved.
                   Ui.App.frmmain.usrctrlcreateloanaccount.Button1.PerformClick()
                   Dim accounts = Ui.App.frmmain.usrctrlclientaccount
                   ' In WinForms, child index 0 is the front of the z-order, so this checks that
                   ' the client's screen is the one on top.
                   Assert.Equal(0, accounts.Parent.Controls.GetChildIndex(accounts))
                   Assert.Equal(0, accounts.lstrecords.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoanAccountsAreListedSearchedAndOpened()
        Dim client = NewClient()
        Dim loan = NewLoan(client.Item1, "20000", "6")
        Dim rows = Ui.Read(Function()
                               ' This goes to the accounts screen, then its loan-accounts list,
                               ' then searches by the unique last name, with Enter sent as a
                               ' KeyDown.
                               Ui.App.frmmain.btnaccounts.PerformClick()
                               Dim ctl = Ui.App.frmmain.usrctrlaccounts
                               Handler(ctl, "lblloanaccounts_Click")
                               ctl.txtsearch.Text = client.Item2
                               Handler(ctl, "txtsearch_KeyDown", New KeyEventArgs(Keys.Enter))
                               Return Texts(ctl.lstrecords)
                           End Function)
        ' Only this loan matches. It shows 0.00 and APPROVED because it has not been disbursed.
        Assert.Equal({loan.Item2 & "|HEAD OFFICE|AMANI  " & client.Item2 & "|" & Product & "|KES 0.00|APPROVED"}, rows)
        Dim shown = Ui.Read(Function()
                                Dim ctl = Ui.App.frmmain.usrctrlaccounts
                                ' The single row found is double-clicked, and the loan screen's
                                ' labels are read in the same call.
                                ctl.lstrecords.Items(0).Selected = True
                                Handler(ctl, "lstrecords_DoubleClick")
                                With Ui.App.frmmain.usrctrlloanaccount
                                    Return .lblcustomerid.Text & "|" & .lblclientname.Text & "|" & .lblproductname.Text
                                End With
                            End Function)
        Assert.Equal("ACCOUNT ID : " & loan.Item2 & "|AMANI  " & client.Item2 & "|" & Product, shown)
    End Sub

    <Fact>
    Public Sub DisbursalPaysThePrincipalLessChargesOnce()
        Dim loan = NewLoan(NewClient().Item1, "12000", "3")
        Open(loan.Item2)
        ' 12,000 less the 2% processing fee of 240.00 gives 11,760.00.
        Assert.Equal(11760.0, Ui.Read(Function() Ui.App.frmmain.usrctrlloanaccount.DisbursalAmount))
        Assert.Contains("The transaction was created succesfully.", Disburse())
        ' After disbursal the balance is principal plus scheduled interest: 12,000 + 240.80 =
        ' 12,240.80.
        Assert.Equal("KES 12,240.80 DISBURSED", Header())
        ' Each row is cut just after its second "|", which drops the first two columns so the rest
        ' can be compared without them.
        Dim rows = View(Function(c) c.btntransactions).Select(Function(r) r.Substring(r.IndexOf("|"c, r.IndexOf("|"c) + 1) + 1)).ToList()
        ' The running balance is 11,760.00 cash, plus the 240.00 fee making 12,000.00, plus 240.80
        ' interest making 12,240.80.
        Assert.Equal({"CASH DISBURSAL  ||11,760.00|11,760.00", "LOAN PROCESSING FEE||240.00|12,000.00", "INTEREST||240.80|12,240.80"}, rows)
        Assert.Contains("The loan account # " & loan.Item2 & " was already disbursed.", Disburse())
    End Sub

    <Fact>
    Public Sub RepaymentIsAllocatedToTheSchedule()
        Dim loan = NewLoan(NewClient().Item1, "12000", "3")
        Open(loan.Item2)
        Disburse()
        ' 12,300 is more than the 12,240.80 owed, so this payment is refused and the balance stays
        ' as it was.
        Assert.Contains("The payment of KES 12,300.00 is more than the KES 12,240.80 needed to pay off the loan.", Pay("12300"))
        Assert.Contains("The transaction was created succesfully.", Pay("5000"))
        ' 12,240.80 − 5,000.00 = 7,240.80.
        Assert.Equal("KES 7,240.80 DISBURSED", Header())
        ' Only the columns from the seventh on are kept: the row's total, its paid part and what
        ' is still owed.
        Dim schedule = View(Function(c) c.btnschedule).Select(Function(r) String.Join("|", r.Split("|"c).Skip(6))).ToList()
        ' The 5,000 pays row 1 in full (4,080.27) and 5,000 − 4,080.27 = 919.73 of row 2. That
        ' leaves 4,080.27 − 919.73 = 3,160.54 on row 2, and row 3 is untouched.
        Assert.Equal({"4,080.27|4,080.27|0.00", "4,080.27|919.73|3,160.54", "4,080.26|0.00|4,080.26"}, schedule)
    End Sub

    <Fact>
    Public Sub ReversingAPaymentRestoresTheBalance()
        Dim loan = NewLoan(NewClient().Item1, "12000", "3")
        Open(loan.Item2)
        Disburse()
        Pay("5000")
        Dim before = Ui.Messages.Count
        Dim rows = Ui.Read(Function()
                               Dim ctl = Ui.App.frmmain.usrctrlloanaccount
                               ctl.btntransactions.PerformClick()
                               ' Row 0 is the cash disbursal, whose reversal is refused. The last
                               ' row is the 5,000 payment, which is reversed. Each attempt asks
                               ' for confirmation first.
                               ctl.lstrecords.Items(0).Selected = True
                               ctl.mnureversetransaction.PerformClick()
                               ctl.lstrecords.Items(ctl.lstrecords.Items.Count - 1).Selected = True
                               ctl.mnureversetransaction.PerformClick()
                               Return Texts(ctl.lstrecords)
                           End Function)
        Assert.Equal("Confirm: Are you sure that you want to reverse the transaction? / Error: A loan disbursal can not be reversed; change the status of the loan instead. / " &
                     "Confirm: Are you sure that you want to reverse the transaction? / 200 Success: The transaction was reversed.", Since(before))
        ' Three disbursal rows, the payment and its reversal make five rows.
        Assert.Equal(5, rows.Count)
        ' The reversal posts the 5,000.00 back, bringing the running balance to 12,240.80 again.
        Assert.Matches("^\d+\|.*\|REVERSED CASH PAYMENT .*\|\|5,000.00\|12,240.80$", rows(4))
        Assert.Equal("KES 12,240.80 DISBURSED", Header())
    End Sub

    <Fact>
    Public Sub AccountChargesAreAppliedEditedAndDeleted()
        Dim loan = NewLoan(NewClient().Item1, "12000", "3")
        Open(loan.Item2)
        ' The product's charge is copied onto the new account, dated today and marked Y.
        Assert.Equal({Date.Today.ToString("dd/MMM/yyyy") & "|LOAN PROCESSING FEE|FEE|DISBURSEMENT|2.00% OF LOAN AMOUNT|Y"}, View(Function(c) c.btncharges))

        Ui.Post(Sub() Ui.App.frmmain.usrctrlloanaccount.btnaddcharge.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmapplycharge.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmapplycharge
                       .txtdate.Value = Date.Today
                       .cbocharges.Text = "LOAN PROCESSING FEE"
                       ' A second charge at 1% gives 12,000 − 240 − 120 = 11,640 to disburse, as
                       ' asserted below.
                       .txtamountorrate.Text = "1"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Ui.WaitClosed(Function() Ui.App.frmapplycharge)
        Assert.Equal(2, Ui.Read(Function() Ui.App.frmmain.usrctrlloanaccount.lstrecords.Items.Count))
        Assert.Equal(11640.0, Ui.Read(Function() Ui.App.frmmain.usrctrlloanaccount.DisbursalAmount))

        Ui.Run(Sub()
                   Dim ctl = Ui.App.frmmain.usrctrlloanaccount
                   ctl.btncharges.PerformClick()
                   ' Row 1 is the charge just added, and it is opened for editing.
                   ctl.lstrecords.Items(1).Selected = True
                   ctl.mnueditcharge.PerformClick()
                   With Ui.App.frmapplycharge
                       .txtdate.Value = Date.Today.AddDays(-1)
                       ' At 1.5%, the disbursal becomes 12,000 − 240 − 180 = 11,580.
                       .txtamountorrate.Text = "1.5"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        ' The edited charge now dates from yesterday, so it is listed first.
        Dim edited = Date.Today.AddDays(-1).ToString("dd/MMM/yyyy") & "|LOAN PROCESSING FEE|FEE|DISBURSEMENT|1.50% OF LOAN AMOUNT|Y"
        Assert.Equal(edited, Ui.Read(Function() Texts(Ui.App.frmmain.usrctrlloanaccount.lstrecords))(0))
        Assert.Equal(11580.0, Ui.Read(Function() Ui.App.frmmain.usrctrlloanaccount.DisbursalAmount))

        Dim rows = Ui.Read(Function()
                               Dim ctl = Ui.App.frmmain.usrctrlloanaccount
                               ' Row 0 is now the 1.5% charge dated yesterday. Deleting it leaves
                               ' the original 2% charge and 11,760.00 to disburse.
                               ctl.lstrecords.Items(0).Selected = True
                               ctl.mnudeletecharge.PerformClick()
                               Return Texts(ctl.lstrecords)
                           End Function)
        Assert.Equal({Date.Today.ToString("dd/MMM/yyyy") & "|LOAN PROCESSING FEE|FEE|DISBURSEMENT|2.00% OF LOAN AMOUNT|Y"}, rows)
        Assert.Equal(11760.0, Ui.Read(Function() Ui.App.frmmain.usrctrlloanaccount.DisbursalAmount))
    End Sub

    <Fact>
    Public Sub ManualChargeOnARunningLoanIsPostedAndThenLocked()
        ' A unique name lets cbocharges pick this charge by its text alone.
        Dim fine = "LATE FINE " & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpperInvariant()
        Dim loan = NewLoan(NewClient().Item1, "12000", "3")
        Ui.Run(Sub()
                   Dim r As New JSONRequest With {.ResourcePath = "charges"}
                   r.CreateRecord("{""charge_name"":""" & fine & """,""applies_to"":""LOANS"",""charge_type"":""PENALTY"",""frequency"":""ONE TIME"",""grace_period"":0," &
                                  """min_charge"":0,""max_charge"":0,""time_of_charge"":""MANUAL"",""calculation_method"":""FIXED AMOUNT"",""amount_or_rate"":150," &
                                  """rate_basis"":""N/A"",""is_active"":""Y"",""gl_account_id"":12,""currency_id"":1}")
               End Sub)
        Open(loan.Item2)
        ' The loan is disbursed before the charge is applied, so the charge lands on a running
        ' loan.
        Disburse()
        Ui.Post(Sub() Ui.App.frmmain.usrctrlloanaccount.btnaddcharge.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmapplycharge.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmapplycharge
                       .txtdate.Value = Date.Today
                       .cbocharges.Text = fine
                       .btnsave.PerformClick()
                   End With
               End Sub)
        Ui.WaitClosed(Function() Ui.App.frmapplycharge)
        ' 12,240.80 + 150.00 = 12,390.80.
        Assert.Equal("KES 12,390.80 DISBURSED", Header())
        ' The 150.00 goes in the sixth column of the first row, raising its total and amount owed
        ' from 4,080.27 to 4,230.27.
        Assert.Equal("1|" & CStr(Date.Today.AddMonths(1)) & "|3,960.27|120.00|0.00|150.00|4,230.27|0.00|4,230.27", View(Function(c) c.btnschedule)(0))
        Dim before = Ui.Messages.Count
        Ui.Run(Sub()
                   Dim ctl = Ui.App.frmmain.usrctrlloanaccount
                   ctl.btncharges.PerformClick()
                   ' The fine's row is found by its name in the second column.
                   ctl.lstrecords.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = fine).Selected = True
                   ctl.mnueditcharge.PerformClick()
                   Ui.App.frmapplycharge.txtdate.Value = Date.Today.AddDays(-1)
                   Ui.App.frmapplycharge.btnsave.PerformClick()
                   ' The refused edit leaves frmapplycharge open, so it is closed here.
                   Ui.App.frmapplycharge.Close()
               End Sub)
        ' The only message since the edit is this refusal, naming the transaction the charge was
        ' posted as.
        Assert.Matches("^Error: The charge was already posted to the loan as transaction # \d+; reverse that transaction instead\.$", Since(before))
    End Sub

    <Fact>
    Public Sub StatusIsChangedFromTheMoreMenu()
        Dim loan = NewLoan(NewClient().Item1, "12000", "3")
        Open(loan.Item2)
        ' ToolStripMenuItem2 is clicked, and the next line waits for frmaccountstatus to show.
        Ui.Post(Sub() Ui.App.frmmain.usrctrlloanaccount.ToolStripMenuItem2.PerformClick())
        Ui.WaitUntil(Function() Ui.App.frmaccountstatus.Visible)
        Ui.Run(Sub()
                   With Ui.App.frmaccountstatus
                       .txtdate.Value = Date.Today
                       .cboaccountstatus.Text = "CLOSED"
                       .txtnarration.Text = "CLIENT WITHDREW THE APPLICATION"
                       .btnsave.PerformClick()
                   End With
               End Sub)
        ' Disbursing waits until the label reads CLOSED and frmmain is enabled again.
        Ui.WaitUntil(Function() Ui.App.frmmain.usrctrlloanaccount.lblaccountstatus.Text = "CLOSED" AndAlso Ui.App.frmmain.Enabled)
        ' Only an approved loan is disbursed, so the closed one is refused.
        Assert.Contains("The loan account # " & loan.Item2 & " is CLOSED; only an approved loan can be disbursed.", Disburse())
    End Sub

    <Fact>
    Public Sub PaidOffLoanIsRepaidAndShownOnlyWithShowRepaidLoans()
        Dim client = NewClient()
        Dim loan = NewLoan(client.Item1, "12000", "3")
        Open(loan.Item2)
        Disburse()
        ' Paying exactly the 12,240.80 owed leaves 0.00 and status REPAID.
        Pay("12240.80")
        Assert.Equal("KES 0.00 REPAID", Header())
        ' Each call reloads the client's accounts, so each read reflects the menu setting in force
        ' at that moment.
        Dim listed = Function() Ui.Read(Function()
                                            Dim ctl = Ui.App.frmmain.usrctrlclientaccount
                                            ctl.ResourceId = client.Item1
                                            ctl.LoadAccounts()
                                            Return Texts(ctl.lstrecords).Where(Function(t) t.StartsWith(loan.Item2 & "|")).ToList()
                                        End Function)
        ' A repaid loan is not listed by default.
        Assert.Empty(listed())
        Ui.Run(Sub() Ui.App.frmmain.usrctrlclientaccount.mnushowrepaidloans.PerformClick())
        Dim shown = listed()
        ' This second click comes before the asserts, so it is made even when one of them fails.
        Ui.Run(Sub() Ui.App.frmmain.usrctrlclientaccount.mnushowrepaidloans.PerformClick())
        Assert.Single(shown)
        Assert.EndsWith("|" & Product & "|REPAID|KES 0.00", shown(0))
    End Sub
End Class
