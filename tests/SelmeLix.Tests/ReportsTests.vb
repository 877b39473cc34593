Imports System.Reflection
Imports System.Web.Script.Serialization

''' <summary>
''' The reports of the Report Center and of the account screens: each test makes its own records,
''' opens the report as a user does and reads the figures the server computed in the viewer.
''' The records (clients, accounts and their transactions, GL accounts, journal entries, vendors and
''' bills) are posted through the program's own JSONRequest class with the bodies their screens send:
''' those screens are other areas', and the reports need back-dated records.
''' </summary>
Public Class ReportsTests
    ''' <summary>
    ''' One serializer is shared by every Create call; it turns the nested Body dictionaries and
    ''' arrays into the JSON text that CreateRecord sends.
    ''' </summary>
    Private Shared ReadOnly Json As New JavaScriptSerializer()

    ''' <summary>Creates a record through the program's JSONRequest class; the reply's data.</summary>
    Private Shared Function Create(resource As String, body As Object) As Object
        ' The request is built and sent inside Ui.Read, and the reply's JsonObj is handed back so
        ' callers can index the new record's id, as in ("client_id") or ("account_id").
        Return Ui.Read(Function()
                           Dim req As New SelmeLix.JSONRequest With {.ResourcePath = resource}
                           req.CreateRecord(Json.Serialize(body))
                           Return req.JsonObj
                       End Function)
    End Function

    ''' <summary>
    ''' The first eight hex digits of a new GUID, in upper case, make names such as "RPT 1A2B3C4D"
    ''' that differ from run to run, so the reports can be filtered down to this test's own rows.
    ''' </summary>
    Private Shared Function Unique() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 8).ToUpperInvariant()
    End Function

    ''' <summary>A request body from name, value pairs.</summary>
    Private Shared Function Body(ParamArray pairs As Object()) As Dictionary(Of String, Object)
        ' Arguments alternate key then value, so they must come in pairs; a key given twice keeps
        ' its later value because the indexer overwrites it.
        Dim d As New Dictionary(Of String, Object)
        For i = 0 To pairs.Length - 1 Step 2
            d(CStr(pairs(i))) = pairs(i + 1)
        Next
        Return d
    End Function

    ''' <summary>A new DETAIL GL account of a type (1 asset, 2 liability, 3 equity, 4 expense, 5 income).</summary>
    Private Shared Function GlAccount(typeId As Integer) As Integer
        ' DETAIL usage with manual entry allowed lets Journal post to the new account; the id
        ' comes from the reply's gl_account_id.
        Return CInt(Create("gl_accounts", Body("gl_account_name", "RPT " & Unique(), "gl_account_type_id", typeId, "usage_type", "DETAIL", "allow_manual_entry", "Y"))("gl_account_id"))
    End Function

    ''' <summary>A manual journal entry: debit one account, credit another.</summary>
    Private Shared Sub Journal(day As String, debitAccount As Integer, creditAccount As Integer, amount As Double)
        ' Each entry has one debit item and one credit item of the same amount, so it balances;
        ' its description "ENTRY " & day is the text the ledger statement test reads back.
        Create("journal_entries", Body("office_id", 1, "currency_id", 1, "transaction_date", day, "description", "ENTRY " & day, "journal_entries_items",
               {Body("gl_account_id", debitAccount, "trans_type", "D", "amount", amount), Body("gl_account_id", creditAccount, "trans_type", "C", "amount", amount)}))
    End Sub

    ''' <summary>A new individual client of the head office; its id.</summary>
    Private Shared Function NewClient(last As String, Optional classificationId As Integer = 1) As Integer
        ' The address fields are fixed because the clients report test expects them joined as
        ' "P.O. BOX 7 NAKURU - 20100", and the national id is "ID" plus the last name; the clients
        ' test passes classification 3 when it filters on FARMER.
        Return CInt(Create("clients", Body("office_id", 1, "client_type_id", 1, "classification_type_id", classificationId, "first_name", "REPORT",
               "middle_name", "", "last_name", last, "business_name", "", "dob", "1990-05-01", "national_id_no", "ID" & last, "gender", "F",
               "address_line_1", "P.O. BOX 7", "address_line_2", "KENYATTA AVE", "state", "NAKURU", "city", "NAKURU", "zip", "20100",
               "telephone", "0711000222", "residence", "TOWN", "email_address", "", "country_id", 1))("client_id"))
    End Function

    ''' <summary>A cash transaction body as frmcreatetransaction sends it.</summary>
    Private Shared Function Cash(accountId As Integer, day As String, type As String, amount As Double) As Dictionary(Of String, Object)
        ' The caller supplies the trans_type code; this file uses D for deposits and disbursals, W
        ' for withdrawals and P for loan payments, all with payment method 1 and bank 0.
        Return Body("account_id", accountId, "transaction_date", day, "trans_type", type, "payment_method_id", 1, "payment_ref_no", "", "bank_id", 0, "amount", amount, "narration", "")
    End Function

    ''' <summary>An ORDINARY SAVINGS account (withdrawal fee 50) of a new client: deposit 1,000 on 2024-01-10,
    ''' withdraw 200 on 2024-02-05, deposit 300 on 2024-02-15 and 70 on 2024-03-01.</summary>
    Private Shared Function SavingsAccount() As Integer
        ' Worked for February 2024: the January deposit gives an opening balance of 1,000; debits
        ' are the 200 withdrawal plus its 50 fee, which is 250; the credit is 300; the closing
        ' balance is 1,000 − 250 + 300 = 1,050. The 70 on 2024-03-01 falls after the period.
        Dim id = CInt(Create("savings_accounts", Body("product_id", 1, "client_id", NewClient("SV" & Unique()), "created_on", "2024-01-02", "auto_pay_off_interest", "N"))("account_id"))
        Create("savings_accounts_transactions", Cash(id, "2024-01-10", "D", 1000))
        Create("savings_accounts_transactions", Cash(id, "2024-02-05", "W", 200))
        Create("savings_accounts_transactions", Cash(id, "2024-02-15", "D", 300))
        Create("savings_accounts_transactions", Cash(id, "2024-03-01", "D", 70))
        Return id
    End Function

    ''' <summary>An ORDINARY SHARES account of a new client: buys 10 shares on 2024-01-10 and 5 on 2024-02-10,
    ''' sells 3 on 2024-02-20.</summary>
    Private Shared Function SharesAccount() As Integer
        Dim id = CInt(Create("shares_accounts", Body("product_id", 1, "account_nickname", "", "client_id", NewClient("SH" & Unique()), "created_on", "2024-01-02"))("account_id"))
        ' Each entry holds a date, a type code (P purchase, R redemption) and a share count
        ' separated by spaces. For February this gives an opening of 10, a credit of 5 and a debit
        ' of 3, which closes at 12.
        For Each t In {"2024-01-10 P 10", "2024-02-10 P 5", "2024-02-20 R 3"}
            Dim p = t.Split(" "c)
            Create("shares_accounts_transactions", Body("account_id", id, "transaction_date", p(0), "trans_type", p(1), "payment_method_id", 1,
                   "payment_ref_no", "", "bank_id", 0, "shares", CInt(p(2)), "narration", ""))
        Next
        Return id
    End Function

    ''' <summary>A DEVELOPMENT LOAN (2% fee at disbursal) of 10,000 at 12% of a new client, taken and disbursed on
    ''' 2024-01-05 with monthly repayments from 2024-02-05 (loan officer: the admin), paid 1,500 on 2024-02-10;
    ''' or only approved.</summary>
    Private Shared Function Loan(repayments As Integer, Optional disburse As Boolean = True) As Integer
        ' The repayments count decides how long the schedule is: six for the summary, statement
        ' and arrears tests and 24 for the paginated schedule test.
        Dim id = CInt(Create("loans_accounts", Body("product_id", 1, "client_id", NewClient("LN" & Unique()), "created_on", "2024-01-05", "principal", 10000,
                             "annual_interest_rate", 12, "first_repayment_date", "2024-02-05", "repayments", repayments, "loan_officer_id", 1))("account_id"))
        ' An approved-only loan returns here, with no disbursal and no payment, which is the case
        ' the arrears test expects to be left out.
        If Not disburse Then Return id
        ' The 9,800 paid out is the 10,000 principal less the 2% fee of 200 kept back, so the
        ' amount owed still counts the full 10,000.
        Create("loans_accounts_disbursals", Cash(id, "2024-01-05", "D", 9800))
        Create("loans_accounts_transactions", Cash(id, "2024-02-10", "P", 1500))
        Return id
    End Function

    ''' <summary>The interest of a loan's schedule, read through the program's JSONRequest class.</summary>
    Private Shared Function Interest(accountId As Integer) As Double
        Return Ui.Read(Function()
                           Dim req As New SelmeLix.JSONRequest With {.ResourcePath = "loans_accounts_schedules"}
                           ' The schedule is requested with per_page=-1, and the interest_original
                           ' of every row returned is summed and rounded to cents so it can be
                           ' compared with the money figures in the reports.
                           req.GetRecords("per_page=-1&account_id=" & accountId)
                           Return Math.Round(req.JsonArray.Cast(Of Object).Sum(Function(r) CDbl(r("interest_original"))), 2)
                       End Function)
    End Function

    ''' <summary>Opens a report dialog by clicking its title in the Report Center.</summary>
    Private Shared Sub Open(label As String)
        Ui.Run(Sub()
                   ' The reports button shows the Report Center first. The private handler named
                   ' label & "_Click" is then invoked by reflection with the center as sender, as
                   ' a click on that title would be. A label with no matching handler makes
                   ' GetMethod return Nothing, and the Invoke then throws.
                   Ui.App.frmmain.btnreports.PerformClick()
                   Dim center = Ui.App.frmmain.usrctrlreportcenter
                   GetType(SelmeLix.usrctrlreportcenter).GetMethod(label & "_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(center, {center, EventArgs.Empty})
               End Sub)
    End Sub

    ''' <summary>The rows of a data set as the viewer shows them (column → text).</summary>
    Private Shared Function Rows(dataset As String) As List(Of Dictionary(Of String, String))
        Return Ui.Read(Function()
                           ' Find searches every level under the viewer and takes the first
                           ' control with the data set's name; a match that is not a DataGridView
                           ' fails the cast. Each row becomes a dictionary from column Name to
                           ' cell text through CStr.
                           Dim grid = CType(Ui.App.frmmain.usrctrlreportviewer.rptvwr.Controls.Find(dataset, True).First(), DataGridView)
                           Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) grid.Columns.Cast(Of DataGridViewColumn).ToDictionary(
                               Function(c) c.Name, Function(c) CStr(r.Cells(c.Index).Value))).ToList()
                       End Function)
    End Function

    ''' <summary>Chosen columns of the rows of a data set whose key column has the value, joined by "|".</summary>
    Private Shared Function Lines(dataset As String, key As String, value As Object, ParamArray columns As String()) As List(Of String)
        ' The key cell is compared as text with CStr(value), so integer ids match their displayed
        ' form. The chosen columns are joined in order with "|", for example "1000|250|300|1050";
        ' a column name the grid lacks throws KeyNotFoundException.
        Return Rows(dataset).Where(Function(r) r(key) = CStr(value)).Select(Function(r) String.Join("|", columns.Select(Function(c) r(c)))).ToList()
    End Function

    ''' <summary>Fills a report dialog and previews it (inside fill); no message box may appear.</summary>
    Private Shared Sub Preview(fill As Action)
        ' Counting the messages first means only those raised while fill runs are checked. The
        ' list is locked while they are read, and any messages found are joined into the
        ' assertion's text so a failure shows them.
        Dim before = Ui.Messages.Count
        Ui.Run(fill)
        SyncLock Ui.Messages
            Dim shown = String.Join(" / ", Ui.Messages.Skip(before))
            Assert.True(shown = "", shown)
        End SyncLock
    End Sub

    Private Shared Function Title() As String
        ' The viewer's title label shows which report was rendered, and each test compares it with
        ' the expected name.
        Return Ui.Read(Function() Ui.App.frmmain.usrctrlreportviewer.lblreporttile.Text)
    End Function

    ' ---------- General ledger ----------

    <Fact>
    Public Sub LedgerStatementRunsTheBalanceFromTheBroughtForwardFigure()
        Ui.SignIn()
        Dim bank = GlAccount(1), income = GlAccount(5)
        Journal("2021-01-15", bank, income, 100)
        Journal("2021-02-05", bank, income, 250)
        Journal("2021-02-20", income, bank, 40)
        ' This entry falls after the end date and must not appear. The January 100 becomes the
        ' brought-forward balance: 100, then +250 = 350, then −40 = 310.
        Journal("2021-03-05", bank, income, 999)
        Open("lblrptledgerstatement")
        Preview(Sub()
                   With Ui.App.frmrptledgerstatements
                       .cboaccounts.SelectedValue = bank
                       .txtstartdate.Value = #2/1/2021#
                       .txtenddate.Value = #2/28/2021#
                       .btnpreview.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Ledger Statement", Title())
        Assert.Equal({"BALANCE B/FWD|0.00|0.00|100.00", "ENTRY 2021-02-05|250.00|0.00|350.00", "ENTRY 2021-02-20|0.00|40.00|310.00"},
                     Lines("dtledgerstatements", "gl_account_id", bank, "description", "debit", "credit", "balance"))
    End Sub

    <Fact>
    Public Sub TrialBalanceSumsThePeriodAndShowsCreditBalancesPositive()
        Ui.SignIn()
        Dim cash = GlAccount(1), income = GlAccount(5)
        Journal("2022-01-10", cash, income, 50)
        Journal("2022-02-05", cash, income, 300)
        Journal("2022-02-25", income, cash, 20)
        Open("lbltrialbalance")
        Preview(Sub()
                   With Ui.App.frmrpttrialbalance
                       .txtstartdate.Value = #2/1/2022#
                       .txtenddate.Value = #2/28/2022#
                       .btnpreview.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Trial Balance Report", Title())
        ' Only February counts, so the January 50 is left out: cash has a debit of 300, a credit
        ' of 20 and a balance of 280. The income account shows the mirror figures with its credit
        ' balance positive.
        Assert.Equal({"300|20|280"}, Lines("dstrialbalance", "gl_account_id", cash, "debit", "credit", "account_balance"))
        Assert.Equal({"20|300|280"}, Lines("dstrialbalance", "gl_account_id", income, "debit", "credit", "account_balance"))
    End Sub

    <Fact>
    Public Sub IncomeStatementShowsThePeriodsIncomeAndExpenses()
        Ui.SignIn()
        Dim cash = GlAccount(1), income = GlAccount(5), expense = GlAccount(4)
        Journal("2023-04-03", cash, income, 900)
        Journal("2023-04-09", expense, cash, 120)
        Journal("2023-05-01", expense, cash, 75)
        Open("lblincomestatement")
        Preview(Sub()
                   With Ui.App.frmrptincomestatement
                       .txtstartdate.Value = #4/1/2023#
                       .txtenddate.Value = #4/30/2023#
                       .btnpreview.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Income Statement Report", Title())
        ' Only April counts: income is 900 and the expense is 120, while the 75 from May falls
        ' outside; the cash asset account does not appear among the income rows.
        Assert.Equal({"900"}, Lines("DataSet1", "gl_account_id", income, "account_balance"))
        Assert.Equal({"120"}, Lines("DataSet2", "gl_account_id", expense, "account_balance"))
        Assert.Empty(Lines("DataSet1", "gl_account_id", cash, "account_balance"))
    End Sub

    <Fact>
    Public Sub BalanceSheetAddsUpEverythingToTheEndDateWithTheAccumulatedProfit()
        Ui.SignIn()
        Dim cash = GlAccount(1), loan = GlAccount(2), capital = GlAccount(3), income = GlAccount(5)
        Journal("2019-06-10", cash, loan, 700)
        Journal("2019-07-10", cash, capital, 200)
        Journal("2019-08-10", cash, income, 90)
        Journal("2020-01-10", cash, loan, 50)
        Open("lblrptbalancesheet")
        Preview(Sub()
                   With Ui.App.frmrptbalancesheet
                       .txtenddate.Value = #12/31/2019#
                       .btnpreview.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Balance Sheet Report", Title())
        ' Everything up to the end of 2019 adds up: cash is 700 + 200 + 90 = 990, and the 2020
        ' loan of 50 is left out. The 90 of income appears in the equity set as an ACCUMULATED
        ' PROFIT row with gl_account_id 0.
        Assert.Equal({"990"}, Lines("DataSet1", "gl_account_id", cash, "account_balance"))
        Assert.Equal({"700"}, Lines("DataSet2", "gl_account_id", loan, "account_balance"))
        Assert.Equal({"200"}, Lines("DataSet3", "gl_account_id", capital, "account_balance"))
        Assert.Equal({"ACCUMULATED PROFIT|90"}, Lines("DataSet3", "gl_account_id", 0, "gl_account_name", "account_balance"))
    End Sub

    ' ---------- Expenses ----------

    <Fact>
    Public Sub ExpensesReportShowsThePeriodsBillsWithWhatIsPaid()
        Ui.SignIn()
        Dim vendor = "VENDOR " & Unique()
        Dim vendorId = Create("vendors", Body("vendor_name", vendor, "vendor_type_id", 1))("vendor_id")
        ' Each bill is one RENT line at 500 a unit, so its total is quantity × 500: the May bill
        ' is 2 × 500 = 1,000, and after the 400 payment 600 is left. The June bill falls outside
        ' the period.
        Dim bill = Function(day As String, qty As Integer) Create("expenses", Body("vendor_id", vendorId, "expense_type_id", 4, "transaction_date", day, "reference_no", "INV " & day,
            "expenses_items", {Body("gl_account_id", 10, "description", "RENT", "quantity", qty, "unit_price", 500)}))("expense_id")
        Dim may = bill("2021-05-10", 2)
        bill("2021-06-01", 1)
        Create("expenses_payments", Body("vendor_id", vendorId, "transaction_date", "2021-05-20", "payment_method_id", 1,
               "payments_to_expenses", {Body("expense_id", may, "amount", 400)}))
        Open("lblexpensessummary")
        Preview(Sub()
                   With Ui.App.frmrptexpenses
                       .cbooffices.Text = "ALL OFFICES"
                       .txtstartdate.Value = #5/1/2021#
                       .txtenddate.Value = #5/31/2021#
                       .btnpreview.PerformClick()
                   End With
               End Sub)
        Assert.Equal("Expenses Summary", Title())
        Assert.Equal({may & "|INV 2021-05-10|1000|400|600"}, Lines("dsexpenses", "vendor_name", vendor, "expense_id", "reference_no", "grand_total_amount", "payments", "balance"))
    End Sub

    ' ---------- Clients ----------

    <Fact>
    Public Sub ClientsReportListsTheClientsOfTheChosenClassification()
        Ui.SignIn()
        Dim farmer = "FA" & Unique(), employed = "EM" & Unique()
        Dim farmerId = NewClient(farmer, 3)
        NewClient(employed, 1)
        Open("lblclientreport")
        Preview(Sub()
                    With Ui.App.frmrptclients
                        .cbooffices.Text = "HEAD OFFICE"
                        .cboclassifications.Text = "FARMER"
                        .cboaccountstatus.Text = "ACTIVE"
                        .btnpreview.PerformClick()
                    End With
                End Sub)
        Assert.Equal("Clients Report", Title())
        ' The client name has two spaces because the middle name is empty. The address is made of
        ' address_line_1, the city and the zip.
        Assert.Equal({farmerId & "|REPORT  " & farmer & "|ID" & farmer & "|P.O. BOX 7 NAKURU - 20100|0711000222|HEAD OFFICE"},
                     Lines("dtclients", "client_id", farmerId, "client_id", "client_name", "national_id_no", "address", "telephone", "office_name"))
        ' The client made with classification 1 must be missing from the FARMER report.
        Assert.DoesNotContain(Rows("dtclients"), Function(r) r("client_name").EndsWith(employed))
    End Sub

    ' ---------- Accounts summaries ----------

    ''' <summary>Runs the accounts summary of February 2024 for a product from its Report Center title;
    ''' the account's opening|debits|credits|closing.</summary>
    Private Shared Function Summary(label As String, product As String, accountId As Integer) As List(Of String)
        ' Each product's accounts summary shares frmrptaccountsummary, so only the Report Center
        ' title and the product name change from one summary to the next.
        Open(label)
        Preview(Sub()
                    With Ui.App.frmrptaccountsummary
                        .cbooffices.Text = "ALL OFFICES"
                        .cboproducts.Text = product
                        .cboaccountstatus.Text = "ALL STATUSES"
                        .txtstartdate.Value = #2/1/2024#
                        .txtenddate.Value = #2/29/2024#
                        .btnpreview.PerformClick()
                    End With
                End Sub)
        Assert.Equal("Account Summary", Title())
        Return Lines("dsaccountssummary", "account_id", accountId, "opening_balance", "debits", "credits", "account_balance")
    End Function

    <Fact>
    Public Sub SavingsAccountsSummaryShowsThePeriodsMovements()
        Ui.SignIn()
        Dim id = SavingsAccount()
        ' The withdrawal of 200 took the withdrawal fee of 50 with it.
        Assert.Equal({"1000|250|300|1050"}, Summary("lblsavingsaccountsummary", "ORDINARY SAVINGS", id))
    End Sub

    <Fact>
    Public Sub SharesAccountsSummaryCountsSharesInAndOut()
        Ui.SignIn()
        Dim id = SharesAccount()
        ' Share counts, not money: an opening of 10, debits of 3 redeemed, credits of 5 bought,
        ' and a closing of 12.
        Assert.Equal({"10|3|5|12"}, Summary("lblsharesummary", "ORDINARY SHARES", id))
    End Sub

    <Fact>
    Public Sub LoansAccountsSummaryClosesOnWhatTheBorrowerOwes()
        Ui.SignIn()
        Dim id = Loan(6)
        ' Owed before the period: the principal (cash paid out plus the fee kept back) and the schedule's interest.
        Dim owed = 10000 + Interest(id)
        ' The 1,500 payment counts as a debit of the balance owed, with no credits, so the closing
        ' figure is owed − 1,500.
        Assert.Equal({owed & "|1500|0|" & (owed - 1500)}, Summary("lblloansummary", "DEVELOPMENT LOAN", id))
    End Sub

    ' ---------- Statements ----------

    <Fact>
    Public Sub SavingsBulkStatementsRunEachAccountFromItsBroughtForwardBalance()
        Ui.SignIn()
        Dim id = SavingsAccount()
        Open("lblrptsavingsaccountbulkstatement")
        Preview(Sub()
                    With Ui.App.frmrptbulkstatements
                        .cbooffices.Text = "HEAD OFFICE"
                        .txtstartdate.Value = #2/1/2024#
                        .txtenddate.Value = #2/29/2024#
                        .btnpreview.PerformClick()
                    End With
                End Sub)
        Assert.Equal("Bulk Statement Report", Title())
        ' The statement prints dates as dd/MMM/yyyy. The withdrawal fee gets its own line after
        ' the withdrawal, and the March deposit is left out.
        Assert.Equal({"01/Feb/2024|BALANCE B/FWD|0.00|0.00|1,000.00", "05/Feb/2024|CASH WITHDRAWAL|200.00|0.00|800.00",
                      "05/Feb/2024|WITHDRAWAL FEE|50.00|0.00|750.00", "15/Feb/2024|CASH DEPOSIT|0.00|300.00|1,050.00"},
                     Lines("DataSet1", "account_id", id, "transaction_date", "description", "debit", "credit", "balance"))
    End Sub

    <Fact>
    Public Sub SharesAccountStatementFromTheAccountScreen()
        Ui.SignIn()
        Dim id = SharesAccount()
        ' The account is loaded with ShowAccount before its Statement menu is clicked, so the
        ' statement dialog opens already holding this account's id, which is checked below.
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlsharesaccount
                       .ResourceId = id
                       .ShowAccount()
                       .BringToFront()
                       .StatementToolStripMenuItem.PerformClick()
                   End With
               End Sub)
        Preview(Sub()
                    With Ui.App.frmrptaccountstatement
                        Assert.Equal(CStr(id), .txtaccountid.Text)
                        .txtstartdate.Value = #2/1/2024#
                        .txtenddate.Value = #2/29/2024#
                        .btnpreview.PerformClick()
                    End With
                End Sub)
        ' Starting from 10 shares, the purchase of 5 gives 15 and the redemption of 3 gives 12.
        Assert.Equal({"BALANCE B/FWD|0.00|0.00|10.00", "CASH PURCHASE|0.00|5.00|15.00", "CASH REDEMPTION|3.00|0.00|12.00"},
                     Lines("DataSet1", "account_id", id, "description", "debit", "credit", "balance"))
    End Sub

    <Fact>
    Public Sub LoanStatementGrowsWithDebitsLikeTheSummary()
        Ui.SignIn()
        Dim id = Loan(6)
        Dim owed = 10000 + Interest(id)
        Ui.Run(Sub()
                   With Ui.App.frmmain.usrctrlloanaccount
                       .ResourceId = id
                       .ShowAccount()
                       .BringToFront()
                       .StatementToolStripMenuItem1.PerformClick()
                   End With
               End Sub)
        Preview(Sub()
                    With Ui.App.frmrptaccountstatement
                        .txtstartdate.Value = #2/1/2024#
                        .txtenddate.Value = #2/29/2024#
                        .btnpreview.PerformClick()
                    End With
                End Sub)
        ' This statement prints money with thousands separators, so the expected balances are
        ' formatted the same way.
        Assert.Equal({"BALANCE B/FWD|0.00|0.00|" & owed.ToString("#,##0.00"), "CASH PAYMENT|0.00|1,500.00|" & (owed - 1500).ToString("#,##0.00")},
                     Lines("DataSet1", "account_id", id, "description", "debit", "credit", "balance"))
    End Sub

    ' ---------- Loans ----------

    <Fact>
    Public Sub LoanArrearsShowWhatIsOverdue()
        Ui.SignIn()
        ' The second loan is only approved, so it has a schedule but no disbursal.
        Dim id = Loan(6), approved = Loan(6, disburse:=False)
        Dim owed = 10000 + Interest(id)
        Open("lbldailysummaryreport")
        Preview(Sub()
                    With Ui.App.frmrptloanarrears
                        .cbooffices.Text = "ALL OFFICES"
                        .cboproducts.Text = "DEVELOPMENT LOAN"
                        .cboloanofficers.Text = "SYSTEM ADMINISTRATOR"
                        .btnpreview.PerformClick()
                    End With
                End Sub)
        Assert.Equal("Loan Arrears Report", Title())
        ' Every installment fell due in 2024, so all that is still owed is late.
        Dim money = Function(d As Double) d.ToString("#,##0.00")
        ' The principal is 10,000, the loan amount is the principal plus the schedule's interest,
        ' and the balance is the loan amount less the 1,500 paid; the late amount equals that
        ' balance.
        Assert.Equal({"10,000.00|" & money(owed) & "|1,500.00|" & money(owed - 1500) & "|" & money(owed - 1500)},
                     Lines("dtloanarrears", "account_id", id, "principal", "loan_amount", "total_payments", "account_balance", "late_amount"))
        ' A loan not yet disbursed owes nothing, whatever its schedule says.
        Assert.Empty(Lines("dtloanarrears", "account_id", approved, "late_amount"))
    End Sub

    <Fact>
    Public Sub LoanSchedulePrintsEveryInstallment()
        Ui.SignIn()
        ' With 24 installments, the second page of the list holds numbers 21 to 24, which means
        ' the list shows 20 rows a page.
        Dim id = Loan(24)
        ' SCHEDULE, next page, then ⋮ → Print → Schedule; the list keeps the page it was on.
        Dim shown = Ui.Read(Function()
                                With Ui.App.frmmain.usrctrlloanaccount
                                    .ResourceId = id
                                    .ShowAccount()
                                    .BringToFront()
                                    .btnschedule.PerformClick()
                                    .usrctrlpagination.btnnext.PerformClick()
                                    .ScheduleToolStripMenuItem.PerformClick()
                                    Return .lstrecords.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
                                End With
                            End Function)
        Assert.Equal("Loan Schedule", Title())
        Dim schedule = Rows("dtloanschedule")
        ' The printed schedule holds all 24 installments in order, not just the page on screen.
        ' The first falls on the first repayment date, and the 1,500 payment is the only one
        ' recorded against it.
        Assert.Equal(Enumerable.Range(1, 24).Select(Function(n) CStr(n)), schedule.Select(Function(r) r("installment_no")))
        Assert.Equal("05/Feb/2024", schedule(0)("installment_date"))
        Assert.Equal(1500.0, schedule.Sum(Function(r) CDbl(r("payments"))))
        Assert.Equal({"21", "22", "23", "24"}, shown)
    End Sub
End Class
