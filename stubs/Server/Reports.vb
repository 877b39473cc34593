' Stand-in for the program's REST/JSON server (not in the source): the Reports area,
' i.e. the report data sets (shared/spec/reports.md): account statements, GL summaries, ledger
' statements and loan arrears, computed from the tables the other areas write, and the period
' figures and date filters the reports need on the accounts and expenses lists.
' Loans keep one sign convention throughout: a loan's balance is what the borrower owes (debit -
' credit of its rows), as its statements show it; the accounts summary (Loans.Figures) agrees.
Module Reports

    ''' <summary>Registers this area's resources (called by Program.Main, after the other areas).</summary>
    Public Sub Register()
        For Each kind In {"savings", "loans", "shares"}
            Dim k = kind
            Api.Route(k & "_accounts_bulk_statements", Function(req) Api.ListReply(req, Statements(req, k)))
        Next
        AddPeriodFigures("savings")
        AddPeriodFigures("shares")
        Api.Route("gl_accounts_summaries", Function(req) Api.ListReply(req, GlSummaries(req)))
        Api.Route("ledger_statements", Function(req) Api.ListReply(req, LedgerStatement(req)))
        Api.Route("loans_accounts_arrears", Function(req) Api.ListReply(req, Arrears(req)))

        ' The expenses report sends its period as start_date / end_date.
        Dim expenses As ResourceDef = Nothing
        If Api.Defs.TryGetValue("expenses", expenses) Then
            If Not expenses.Filters.ContainsKey("start_date") Then expenses.Filters("start_date") = Function(r, v) v = "" OrElse DayOf(r.V("transaction_date")) >= v
            If Not expenses.Filters.ContainsKey("end_date") Then expenses.Filters("end_date") = Function(r, v) v = "" OrElse DayOf(r.V("transaction_date")) <= v
        End If
    End Sub

    ''' <summary>A stored date as "yyyy-MM-dd" ("" when blank).</summary>
    Private Function DayOf(v As Object) As String
        Dim d = Db.AsDate(v)
        Return If(d = Date.MinValue, "", Db.DateText(d))
    End Function

    ''' <summary>True when a day lies in the request's start_date..end_date (a blank end is open).</summary>
    Private Function InPeriod(req As ApiRequest, dayText As String) As Boolean
        Return dayText >= req.Q("start_date") AndAlso (req.Q("end_date") = "" OrElse dayText <= req.Q("end_date"))
    End Function

    ''' <summary>How a row changes the balance: savings and shares grow with credits, loans with debits.</summary>
    Private Function Change(kind As String, t As Row) As Double
        Return If(kind = "loans", t.Number("debit") - t.Number("credit"), t.Number("credit") - t.Number("debit"))
    End Function

    ''' <summary>An account's rows in date order.</summary>
    Private Function AccountRows(kind As String, accountId As Integer) As List(Of Row)
        Return Db.FindAll(kind & "_accounts_transactions", "account_id", accountId) _
            .OrderBy(Function(t) DayOf(t.V("transaction_date"))).ThenBy(Function(t) t.Int("transaction_id")).ToList()
    End Function

    ''' <summary>With start_date / end_date the accounts summary reads opening_balance, debits and credits
    ''' (the period's figures); added to the savings and shares lists unless their area computes them
    ''' (the loans list does, in the convention above: Loans.Figures).</summary>
    Private Sub AddPeriodFigures(kind As String)
        Dim def As ResourceDef = Nothing
        If Not Api.Defs.TryGetValue(kind & "_accounts", def) Then Return
        Dim own = def.Compute
        def.Compute = Sub(req, r)
                          If own IsNot Nothing Then own(req, r)
                          If r.ContainsKey("opening_balance") OrElse Not (req.HasQuery("start_date") OrElse req.HasQuery("end_date")) Then Return
                          Dim rows = AccountRows(kind, r.Int("account_id"))
                          Dim period = rows.Where(Function(t) InPeriod(req, DayOf(t.V("transaction_date")))).ToList()
                          r("opening_balance") = Math.Round(rows.Where(Function(t) DayOf(t.V("transaction_date")) < req.Q("start_date")).Sum(Function(t) Change(kind, t)), 2)
                          r("debits") = Math.Round(period.Sum(Function(t) t.Number("debit")), 2)
                          r("credits") = Math.Round(period.Sum(Function(t) t.Number("credit")), 2)
                      End Sub
    End Sub

    ' ---------- Account statements ----------

    ''' <summary>
    ''' Every account of the kind (office_id / account_id when sent) that has rows up to end_date, with
    ''' its client's name and address and its transactions: first "BALANCE B/FWD" holding the balance
    ''' before start_date, then the period's rows in date order (the client adds up the running balance);
    ''' rows that move nothing (the charge rows of a share trade, whose amount is money, not shares) are left out.
    ''' </summary>
    Private Function Statements(req As ApiRequest, kind As String) As List(Of Row)
        If req.Verb <> "GET" Then Throw Api.Fail(405, "Statements can only be read.")
        Dim def = Api.Defs(kind & "_accounts")
        Dim startDate = req.Q("start_date")
        Dim result As New List(Of Row)
        For Each stored In Db.Rows(def.TableName).OrderBy(Function(a) a.Int("account_id")).ToList()
            If req.Q("account_id") <> "" AndAlso Not Db.Same(stored.V("account_id"), req.Q("account_id")) Then Continue For
            Dim a = Api.Shape(def, stored, req)
            If req.Q("office_id") <> "" AndAlso Not Db.Same(a.V("office_id"), req.Q("office_id")) Then Continue For
            Dim rows = AccountRows(kind, a.Int("account_id")).Where(Function(t) req.Q("end_date") = "" OrElse DayOf(t.V("transaction_date")) <= req.Q("end_date")).ToList()
            If rows.Count = 0 Then Continue For
            Dim client = If(Db.Find("clients", "client_id", a.V("client_id")), New Row)
            Dim r As New Row
            For Each f In {"account_id", "client_id", "product_name", "office_name", "currency_code", "client_type_id", "first_name", "middle_name", "last_name", "business_name"}
                r(f) = a.V(f)
            Next
            For Each f In {"address_line_1", "address_line_2", "state", "city", "zip", "telephone"}
                r(f) = client.Text(f)
            Next
            Dim lines As New List(Of Row) From {New Row From {{"ref_id", ""}, {"transaction_date", If(startDate = "", DayOf(rows(0).V("transaction_date")), startDate)},
                {"description", "BALANCE B/FWD"}, {"debit", 0}, {"credit", 0},
                {"balance", Math.Round(rows.Where(Function(t) DayOf(t.V("transaction_date")) < startDate).Sum(Function(t) Change(kind, t)), 2)}}}
            Dim balance = lines(0).Number("balance")
            For Each t In rows.Where(Function(x) DayOf(x.V("transaction_date")) >= startDate AndAlso (x.Number("debit") <> 0 OrElse x.Number("credit") <> 0))
                balance = Math.Round(balance + Change(kind, t), 2)
                lines.Add(New Row From {{"ref_id", t.V("transaction_id")}, {"transaction_date", DayOf(t.V("transaction_date"))},
                    {"description", Describe(kind, t)}, {"debit", t.Number("debit")}, {"credit", t.Number("credit")}, {"balance", balance}})
            Next
            r("transactions") = lines
            result.Add(r)
        Next
        Return result
    End Function

    ''' <summary>A statement line's text, the way the account screens word the transaction types
    ''' (a two-letter type starting with R is the reversal of the other letter's type).</summary>
    Private Function Describe(kind As String, t As Row) As String
        Dim type = t.Text("trans_type").ToUpperInvariant()
        Dim reversed = type.Length = 2 AndAlso type.StartsWith("R")
        If reversed Then type = type.Substring(1)
        Dim charge = Db.Find("charges", "charge_id", t.V("charge_id"))
        Dim words = New Dictionary(Of String, String) From {
            {"savings D", "DEPOSIT"}, {"savings W", "WITHDRAWAL"}, {"savings INT", "INTEREST"}, {"loans DP", "DISBURSAL"},
            {"loans DI", "INTEREST"}, {"loans IW", "INTEREST WAIVED"}, {"loans P", "PAYMENT"}, {"shares P", "PURCHASE"}, {"shares R", "REDEMPTION"}}
        Dim word As String = Nothing
        If charge IsNot Nothing AndAlso (type = "C" OrElse type = "DC") Then
            word = charge.Text("charge_name")
        ElseIf type = "T" Then
            word = If(t.Number("debit") > 0, "TRANSFER TO ", "TRANSFER FROM ") & t.Text("transfer_account_id")
        ElseIf Not words.TryGetValue(kind & " " & type, word) Then
            word = type
        End If
        Dim method = Db.Find("payment_methods", "payment_method_id", t.V("payment_method_id"))
        Dim parts = {If(reversed, "REVERSED", ""), If(method Is Nothing OrElse charge IsNot Nothing, "", method.Text("payment_method_name")), word,
                     If(t.Text("payment_ref_no") = "", "", "REF NO. " & t.Text("payment_ref_no")), t.Text("narration")}
        Return String.Join(" ", parts.Where(Function(x) x <> ""))
    End Function

    ' ---------- General ledger ----------

    ''' <summary>Journal lines with their entry's date and id.</summary>
    Private Function Lines() As List(Of Row)
        Dim result As New List(Of Row)
        For Each e In Db.Rows("journal_entries")
            For Each item In Accounting.Items(e)
                Dim r As New Row(item)
                r("journal_entry_id") = e("journal_entry_id")
                r("transaction_date") = DayOf(e.V("transaction_date"))
                If r.Text("description") = "" Then r("description") = e.Text("description")
                result.Add(r)
            Next
        Next
        Return result.OrderBy(Function(r) r.Text("transaction_date")).ThenBy(Function(r) r.Int("journal_entry_id")).ToList()
    End Function

    ''' <summary>Every GL account with the sums of its journal lines dated in start_date..end_date
    ''' (no start_date = from the beginning) and account_balance = debit - credit.</summary>
    Private Function GlSummaries(req As ApiRequest) As List(Of Row)
        If req.Verb <> "GET" Then Throw Api.Fail(405, "The account summaries can only be read.")
        Dim period = Lines().Where(Function(l) InPeriod(req, l.Text("transaction_date"))).ToList()
        Dim result As New List(Of Row)
        For Each a In Db.Rows("gl_accounts").OrderBy(Function(x) x.Int("sort_order")).ThenBy(Function(x) x.Int("gl_account_id"))
            Dim mine = period.Where(Function(l) l.Int("gl_account_id") = a.Int("gl_account_id")).ToList()
            Dim r As New Row From {{"gl_account_id", a.Int("gl_account_id")}, {"gl_account_name", a.Text("gl_account_name")},
                {"gl_account_type_id", a.Int("gl_account_type_id")}, {"parent_account_id", a.Int("parent_account_id")},
                {"usage_type", a.Text("usage_type")}, {"sort_order", a.Int("sort_order")},
                {"debit", Math.Round(mine.Sum(Function(l) l.Number("debit")), 2)}, {"credit", Math.Round(mine.Sum(Function(l) l.Number("credit")), 2)}}
            r("gl_account_type_name") = Db.AsText(Db.Find("gl_account_types", "gl_account_type_id", a.V("gl_account_type_id"))?.V("gl_account_type_name"))
            r("account_balance") = Math.Round(r.Number("debit") - r.Number("credit"), 2)
            result.Add(r)
        Next
        Return result
    End Function

    ''' <summary>The journal lines of one GL account in the period after a "BALANCE B/FWD" line, with the
    ''' running balance in the account's normal direction (assets and expenses debit - credit, others credit - debit).</summary>
    Private Function LedgerStatement(req As ApiRequest) As List(Of Row)
        If req.Verb <> "GET" Then Throw Api.Fail(405, "Ledger statements can only be read.")
        Dim account = Db.Find("gl_accounts", "gl_account_id", req.Q("gl_account_id"))
        If account Is Nothing Then Throw Api.Fail(400, "Please select an account.")
        Dim sign = If(account.Int("gl_account_type_id") = 1 OrElse account.Int("gl_account_type_id") = 4, 1, -1)
        Dim mine = Lines().Where(Function(l) l.Int("gl_account_id") = account.Int("gl_account_id") AndAlso (req.Q("end_date") = "" OrElse l.Text("transaction_date") <= req.Q("end_date"))).ToList()
        Dim balance = Math.Round(sign * mine.Where(Function(l) l.Text("transaction_date") < req.Q("start_date")).Sum(Function(l) l.Number("debit") - l.Number("credit")), 2)
        Dim result As New List(Of Row)
        If req.Q("start_date") <> "" Then
            result.Add(New Row From {{"transaction_date", req.Q("start_date")}, {"journal_entry_id", ""}, {"gl_account_id", account.Int("gl_account_id")},
                       {"description", "BALANCE B/FWD"}, {"debit", 0}, {"credit", 0}, {"balance", balance}})
        End If
        For Each l In mine.Where(Function(x) x.Text("transaction_date") >= req.Q("start_date"))
            balance = Math.Round(balance + sign * (l.Number("debit") - l.Number("credit")), 2)
            result.Add(New Row From {{"transaction_date", l.Text("transaction_date")}, {"journal_entry_id", l.Int("journal_entry_id")}, {"gl_account_id", account.Int("gl_account_id")},
                       {"description", l.Text("description")}, {"debit", l.Number("debit")}, {"credit", l.Number("credit")}, {"balance", balance}})
        Next
        Return result
    End Function

    ' ---------- Loan arrears ----------

    ''' <summary>
    ''' Running loans (DISBURSED / IN ARREARS) with installments due by today and not fully paid (late_amount &gt; 0), filtered by
    ''' product_id / office_id / loan_officer_id: the schedule's interest, fees and penalties, what was
    ''' paid, and the balance owed.
    ''' </summary>
    Private Function Arrears(req As ApiRequest) As List(Of Row)
        If req.Verb <> "GET" Then Throw Api.Fail(405, "The arrears report can only be read.")
        Dim def = Api.Defs("loans_accounts")
        Dim today = Db.TodayText()
        Dim result As New List(Of Row)
        For Each stored In Db.Rows(def.TableName).OrderBy(Function(a) a.Int("account_id")).ToList()
            Dim a = Api.Shape(def, stored, req)
            If a.Text("status_type_name") <> "DISBURSED" AndAlso a.Text("status_type_name") <> "IN ARREARS" Then Continue For
            If req.Q("product_id") <> "" AndAlso Not Db.Same(a.V("product_id"), req.Q("product_id")) Then Continue For
            If req.Q("office_id") <> "" AndAlso Not Db.Same(a.V("office_id"), req.Q("office_id")) Then Continue For
            If req.Q("loan_officer_id") <> "" AndAlso Not Db.Same(a.V("loan_officer_id"), req.Q("loan_officer_id")) Then Continue For
            Dim sched = Db.FindAll("loans_accounts_schedules", "account_id", a.V("account_id"))
            Dim paid As Func(Of Row, Double) = Function(s) s.Number("principal_paid") + s.Number("interest_paid") + s.Number("interest_waived") + s.Number("fee_paid") + s.Number("penalty_paid")
            Dim owed As Func(Of Row, Double) = Function(s) s.Number("principal_original") + s.Number("interest_original") + s.Number("fee_derived") + s.Number("penalty_derived")
            Dim late = Math.Round(sched.Where(Function(s) DayOf(s.V("installment_date")) <= today).Sum(Function(s) Math.Max(0, owed(s) - paid(s))), 2)
            If late <= 0 Then Continue For
            Dim client = If(Db.Find("clients", "client_id", a.V("client_id")), New Row)
            result.Add(New Row From {{"account_id", a.Int("account_id")}, {"client_id", a.Int("client_id")}, {"client_type_id", a.V("client_type_id")},
                {"first_name", a.Text("first_name")}, {"middle_name", a.Text("middle_name")}, {"last_name", a.Text("last_name")},
                {"business_name", a.Text("business_name")}, {"telephone", client.Text("telephone")}, {"office_name", a.Text("office_name")},
                {"product_name", a.Text("product_name")}, {"principal", a.Number("principal")},
                {"interest_amount", Math.Round(sched.Sum(Function(s) s.Number("interest_original")), 2)},
                {"total_fees", Math.Round(sched.Sum(Function(s) s.Number("fee_derived")), 2)},
                {"total_penalties", Math.Round(sched.Sum(Function(s) s.Number("penalty_derived")), 2)},
                {"total_payments", Math.Round(sched.Sum(paid), 2)}, {"account_balance", a.Number("account_balance")}, {"late_amount", late}})
        Next
        Return result
    End Function
End Module
