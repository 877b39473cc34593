' Stand-in for the program's REST/JSON server (not in the source): the Loans area,
' i.e. loan accounts, schedules, disbursals, repayments, statuses, charges (shared/spec/loans-shares.md).
' A loan's schedule (loans_accounts_schedules) is made when the account is created, by the rule of
' the create screen's preview (CreateLoanAccountControl.CalculateSchedule). Its balance is computed
' from its loans_accounts_transactions rows (debit - credit; Loans.Balance): a disbursal writes DP
' (cash paid out), DC (charges kept back at disbursal), DI (the schedule's interest) and C (first
' installment charges); a payment writes P (and IW when interest is waived on early payoff); a
' manual charge writes C. All rows of one posting share a ref_id, the key a reversal
' (PUT /{ref_id}) is sent with. The schedule's fees and payments are replayed from these rows, and
' the balance is also kept in the account's account_balance for readers of the table.
Module Loans
    Public Accounts As ResourceDef
    Public Transactions As ResourceDef
    Public Schedules As ResourceDef
    Public AccountCharges As ResourceDef
    Public Statuses As ResourceDef

    Public Sub Register()
        Accounts = Api.Crud(New ResourceDef With {.Name = "loans_accounts", .IdField = "account_id", .Label = "loan account",
            .Verbs = "GET,POST",
            .SearchColumns = {"account_id", "first_name", "middle_name", "last_name", "business_name", "product_name", "office_name"},
            .BeforeSave = AddressOf CheckAccount,
            .AfterSave = AddressOf NewAccount,
            .Compute = AddressOf Figures}.Join("client_id", "clients", "client_type_id", "first_name", "middle_name", "last_name", "business_name", "office_id", "profile_photo", "telephone") _
            .Join("office_id", "offices", "office_name") _
            .Join("product_id", "loans_products", "product_name", "currency_id", "can_waive_interest") _
            .Join("currency_id", "currencies", "currency_code") _
            .Join("status_type_id", "status_types", "status_type_name") _
            .JoinOn("loan_officer_id", "system_users", "user_id", "first_name:loan_officer_first_name", "last_name:loan_officer_last_name"))

        Schedules = Api.Crud(New ResourceDef With {.Name = "loans_accounts_schedules", .IdField = "schedule_id", .Label = "installment",
            .Verbs = "GET", .DefaultSort = "account_id, installment_no"})

        Transactions = Api.Crud(New ResourceDef With {.Name = "loans_accounts_transactions", .IdField = "transaction_id", .Label = "transaction"} _
            .Join("payment_method_id", "payment_methods", "payment_method_name") _
            .Join("charge_id", "charges", "charge_name"))
        Api.Route("loans_accounts_transactions", AddressOf TransactionsRoute)
        Api.Route("loans_accounts_disbursals", Function(req)
                                                   If req.Verb <> "POST" Then Throw Api.Fail(405, "A disbursal can only be created; see the loan's transactions.")
                                                   Return Api.Data(Disburse(req))
                                               End Function)

        AccountCharges = Api.Crud(New ResourceDef With {.Name = "loans_accounts_charges", .IdField = "account_charge_id", .Label = "account charge",
            .NoUpdate = {"account_id", "charge_id", "ref_id"}, .DefaultSort = "transaction_date, account_charge_id",
            .BeforeSave = AddressOf CheckAccountCharge,
            .AfterSave = AddressOf PostManualCharge,
            .BeforeDelete = Sub(req, rec) RefusePosted(rec),
            .Compute = Sub(req, r) r("amount_or_rate") = Db.AsNumber(r.V("amount_or_rate"))}.Join("charge_id", "charges", "charge_name", "charge_type", "frequency", "time_of_charge", "calculation_method", "rate_basis", "currency_id", "gl_account_id") _
            .Join("currency_id", "currencies", "currency_code"))

        Statuses = Api.Crud(New ResourceDef With {.Name = "loans_accounts_statuses", .IdField = "account_status_id", .Label = "status change",
            .Verbs = "GET,POST", .DefaultSort = "created_on, account_status_id",
            .BeforeSave = AddressOf CheckStatus,
            .AfterSave = Sub(req, rec, old) Api.GetStored(Accounts, rec.V("account_id"))("status_type_id") = rec.Int("status_type_id")
        }.Join("status_type_id", "status_types", "status_type_name"))
    End Sub

#Region "Figures"

    ''' <summary>What the account owes (debit - credit of its rows), optionally only of rows dated before a day.</summary>
    Public Function Balance(accountId As Integer, Optional beforeDate As String = Nothing) As Double
        Return Math.Round(Db.FindAll("loans_accounts_transactions", "account_id", accountId) _
            .Where(Function(t) beforeDate Is Nothing OrElse t.Text("transaction_date") < beforeDate) _
            .Sum(Function(t) t.Number("debit") - t.Number("credit")), 2)
    End Function

    ''' <summary>The installments of an account in order.</summary>
    Public Function Installments(accountId As Integer) As List(Of Row)
        Return Db.FindAll("loans_accounts_schedules", "account_id", accountId).OrderBy(Function(s) s.Int("installment_no")).ToList()
    End Function

    ''' <summary>True when the loan has a disbursal.</summary>
    Public Function Disbursed(accountId As Integer) As Boolean
        Return Db.FindAll("loans_accounts_transactions", "account_id", accountId).Any(Function(t) t.Text("trans_type") = "DP")
    End Function

    ''' <summary>Output fields: account_balance, waivable_interest, disbursal_charges; with start_date /
    ''' end_date also the period's opening_balance, debits and credits. The accounts summary report
    ''' closes with opening + credits - debits, so for a loan (which grows with debits) debits carries
    ''' the period's payments and credits its disbursals, interest and charges.</summary>
    Private Sub Figures(req As ApiRequest, r As Row)
        Dim id = r.Int("account_id")
        Dim stored = Db.Find("loans_accounts", "account_id", id)
        r("account_balance") = Balance(id)
        r("waivable_interest") = Waivable(stored)
        r("disbursal_charges") = DisbursalCharges(stored)
        If req.HasQuery("start_date") OrElse req.HasQuery("end_date") Then
            Dim startDate = req.Q("start_date"), endDate = If(req.Q("end_date") = "", "9999", req.Q("end_date"))
            Dim inPeriod = Db.FindAll("loans_accounts_transactions", "account_id", id).Where(Function(t) t.Text("transaction_date") >= startDate AndAlso t.Text("transaction_date") <= endDate).ToList()
            r("opening_balance") = Balance(id, startDate)
            r("debits") = inPeriod.Sum(Function(t) t.Number("credit"))
            r("credits") = inPeriod.Sum(Function(t) t.Number("debit"))
        End If
    End Sub

    ''' <summary>Interest of installments not yet due that an early payoff waives (products that allow it, running loans).</summary>
    Public Function Waivable(account As Row) As Double
        Dim p = Db.Find("loans_products", "product_id", account.V("product_id"))
        If p Is Nothing OrElse Not Db.Same(p.V("can_waive_interest"), "Y") Then Return 0
        If Not IsRunning(account) Then Return 0
        Dim today = Db.TodayText()
        Return Math.Round(Installments(account.Int("account_id")).Where(Function(s) s.Text("installment_date") > today) _
            .Sum(Function(s) s.Number("interest_original") - s.Number("interest_paid") - s.Number("interest_waived")), 2)
    End Function

    ''' <summary>Charges kept back from the principal at disbursal: those taken, or before disbursal those that will be.</summary>
    Public Function DisbursalCharges(account As Row) As Double
        Dim id = account.Int("account_id")
        If Disbursed(id) Then Return Db.FindAll("loans_accounts_transactions", "account_id", id).Where(Function(t) t.Text("trans_type") = "DC").Sum(Function(t) t.Number("debit"))
        Return ChargesAt(account, "DISBURSEMENT").Sum(Function(c) ChargeAmount(c, account))
    End Function

    Private Function IsRunning(account As Row) As Boolean
        Dim st = account.Int("status_type_id")
        Return (st = StatusId("DISBURSED") OrElse st = StatusId("IN ARREARS")) AndAlso Disbursed(account.Int("account_id"))
    End Function

    Private Function StatusId(name As String) As Integer
        Return Clients.StatusId("LOANS", name)
    End Function

#End Region

#Region "Accounts and schedules"

    Private Sub CheckAccount(req As ApiRequest, rec As Row, old As Row)
        If old IsNot Nothing Then Return
        Dim p = Db.Find("loans_products", "product_id", rec.V("product_id"))
        If p Is Nothing Then Throw Api.Fail(400, "Please select a product.")
        If Db.Find("clients", "client_id", rec.V("client_id")) Is Nothing Then Throw Api.Fail(400, "The client # " & rec.Text("client_id") & " was not found.")
        Dim code = Db.AsText(Db.Find("currencies", "currency_id", p.V("currency_id"))?.V("currency_code"))
        rec("principal") = InRange(rec, "principal", p, "principal", code & " ", "", "#,##0.00", "Please enter the correct principal.")
        rec("annual_interest_rate") = InRange(rec, "annual_interest_rate", p, "annual_interest_rate", "", "%", "0.##", "Please enter the correct interest rate.")
        Dim n = InRange(rec, "repayments", p, "repayments", "", " repayments", "0", "Please enter the correct number of repayments.")
        If n < 1 OrElse n <> Math.Floor(n) Then Throw Api.Fail(400, "Please enter the correct number of repayments.")
        rec("repayments") = CInt(n)
        Dim created = Db.AsDate(rec.V("created_on")), first = Db.AsDate(rec.V("first_repayment_date"))
        If first = Date.MinValue Then Throw Api.Fail(400, "Please select the first repayment date.")
        If first < created.Date Then Throw Api.Fail(400, "The first repayment date can not be before the date of the loan.")
        rec("created_on") = Db.DateText(created)
        rec("first_repayment_date") = Db.DateText(first)
        rec("loan_officer_id") = rec.Int("loan_officer_id")
        If rec.Int("loan_officer_id") <> 0 AndAlso Db.Find("system_users", "user_id", rec("loan_officer_id")) Is Nothing Then
            Throw Api.Fail(400, "The loan officer # " & rec.Text("loan_officer_id") & " was not found.")
        End If
        rec("interest_type") = p.Text("interest_type")
        rec("repayment_frequency") = p.Text("repayment_frequency")
        rec("status_type_id") = StatusId("APPROVED")
        rec("created_by") = req.UserId
    End Sub

    ''' <summary>A number of the application within the product's min_/max_ range (max 0 = no upper limit).</summary>
    Private Function InRange(rec As Row, field As String, p As Row, range As String, prefix As String, suffix As String, fmt As String, bad As String) As Double
        Dim v As Double
        If Not Db.IsNumber(rec.V(field), v) OrElse v < 0 Then Throw Api.Fail(400, bad)
        Dim low = p.Number("min_" & range), high = p.Number("max_" & range)
        If v < low OrElse (high > 0 AndAlso v > high) Then
            Throw Api.Fail(400, "The " & range.Replace("_", " ") & " of " & p.Text("product_name") & " must be between " &
                           prefix & low.ToString(fmt, CultureInfo.InvariantCulture) & suffix & " and " & prefix & high.ToString(fmt, CultureInfo.InvariantCulture) & suffix & ".")
        End If
        Return v
    End Function

    ''' <summary>A new loan gets its schedule and the charges its product lists.</summary>
    Private Sub NewAccount(req As ApiRequest, rec As Row, old As Row)
        If old IsNot Nothing Then Return
        For Each s In Schedule(rec.Number("principal"), rec.Number("annual_interest_rate"), rec.Int("repayments"),
                               rec.Text("interest_type"), rec.Text("repayment_frequency"), Db.AsDate(rec("first_repayment_date")))
            s("account_id") = rec("account_id")
            Db.Insert("loans_accounts_schedules", "schedule_id", s)
        Next
        Dim product = Db.Find("loans_products", "product_id", rec.V("product_id"))
        For Each chargeId In Db.IdList(product.V("charges"))
            Dim charge = Db.Find("charges", "charge_id", chargeId)
            If charge Is Nothing Then Continue For
            Db.Insert("loans_accounts_charges", "account_charge_id", New Row From {
                {"account_id", rec("account_id")}, {"charge_id", chargeId}, {"transaction_date", rec("created_on")},
                {"amount_or_rate", Db.AsNumber(charge.V("amount_or_rate"))}, {"is_active", "Y"}, {"ref_id", 0}, {"created_on", Db.NowText()}})
        Next
        rec("account_balance") = 0
    End Sub

    ''' <summary>
    ''' The repayment schedule, by the rule of the create screen's preview: period rate r = rate / 100 / k
    ''' (k = 52 WEEKLY, 26 BI-WEEKLY, 12 MONTHLY); FLAT RATE: interest round(P·r, 2), principal round(P/n, 2);
    ''' otherwise the equal payment round(P·(r + r/((1+r)^n - 1)), 2) with interest round(outstanding·r, 2);
    ''' the last installment takes the rounding remainder; dates from the first repayment date +7 / +14 days / +1 month.
    ''' </summary>
    Public Function Schedule(principal As Double, rate As Double, n As Integer, interestType As String, frequency As String, firstDate As Date) As List(Of Row)
        Dim r As Double = 0
        Select Case frequency
            Case "WEEKLY" : r = rate / 52 / 100
            Case "BI-WEEKLY" : r = rate / 26 / 100
            Case "MONTHLY" : r = rate / 12 / 100
        End Select
        Dim result As New List(Of Row)
        Dim outstanding = principal
        Dim due = firstDate.Date
        For i = 1 To n
            Dim interest, part As Double
            If interestType = "FLAT RATE" Then
                interest = Math.Round(principal * r, 2)
                part = Math.Round(principal / n, 2)
            ElseIf r = 0 Then
                interest = 0
                part = Math.Round(principal / n, 2)
            Else
                Dim emi = Math.Round(principal * (r + r / ((r + 1) ^ n - 1)), 2)
                interest = Math.Round(outstanding * r, 2)
                part = Math.Round(emi - interest, 2)
            End If
            outstanding -= part
            If i = n AndAlso outstanding <> 0 Then part += outstanding
            result.Add(New Row From {{"installment_no", i}, {"installment_date", Db.DateText(due)},
                {"principal_original", Math.Round(part, 2)}, {"interest_original", interest}, {"fee_derived", 0.0}, {"penalty_derived", 0.0},
                {"principal_paid", 0.0}, {"interest_paid", 0.0}, {"interest_waived", 0.0}, {"fee_paid", 0.0}, {"penalty_paid", 0.0}})
            Select Case frequency
                Case "WEEKLY" : due = due.AddDays(7)
                Case "BI-WEEKLY" : due = due.AddDays(14)
                Case "MONTHLY" : due = due.AddMonths(1)
            End Select
        Next
        Return result
    End Function

    ''' <summary>
    ''' Replays the account's standing rows (not reversed, not reversals) in date order onto its schedule:
    ''' C adds a fee or penalty to its installment, IW waives interest from the last installment back,
    ''' P pays installments in order (penalty, fee, interest, principal). Then a paid-off running loan
    ''' becomes REPAID, and a REPAID one that owes again (a payment reversed) DISBURSED.
    ''' </summary>
    Public Sub Refresh(account As Row)
        Dim id = account.Int("account_id")
        Dim sched = Installments(id)
        For Each s In sched
            For Each f In {"fee_derived", "penalty_derived", "principal_paid", "interest_paid", "interest_waived", "fee_paid", "penalty_paid"}
                s(f) = 0.0
            Next
        Next
        Dim rows = Db.FindAll("loans_accounts_transactions", "account_id", id) _
            .Where(Function(t) t.Int("reversal_of") = 0 AndAlso t.Text("is_reversed") <> "Y") _
            .OrderBy(Function(t) t.Text("transaction_date")).ThenBy(Function(t) t.Int("transaction_id"))
        For Each t In rows
            Select Case t.Text("trans_type")
                Case "C"
                    Dim s = sched.FirstOrDefault(Function(x) x.Int("installment_no") = t.Int("installment_no"))
                    If s Is Nothing Then Continue For
                    Dim charge = Db.Find("charges", "charge_id", t.V("charge_id"))
                    Dim f = If(charge IsNot Nothing AndAlso charge.Text("charge_type") = "PENALTY", "penalty_derived", "fee_derived")
                    s(f) = Math.Round(s.Number(f) + t.Number("debit"), 2)
                Case "IW"
                    Dim left = t.Number("credit")
                    For Each s In Enumerable.Reverse(sched)
                        Dim w = Math.Min(left, s.Number("interest_original") - s.Number("interest_paid") - s.Number("interest_waived"))
                        If w <= 0 Then Continue For
                        s("interest_waived") = Math.Round(s.Number("interest_waived") + w, 2)
                        left = Math.Round(left - w, 2)
                    Next
                Case "P"
                    Dim left = t.Number("credit")
                    For Each s In sched
                        For Each pair In {"penalty_derived:penalty_paid", "fee_derived:fee_paid", "interest_original:interest_paid", "principal_original:principal_paid"}
                            Dim owed = pair.Split(":"c)(0), paid = pair.Split(":"c)(1)
                            Dim unpaid = s.Number(owed) - s.Number(paid) - If(paid = "interest_paid", s.Number("interest_waived"), 0)
                            Dim x = Math.Round(Math.Min(left, unpaid), 2)
                            If x <= 0 Then Continue For
                            s(paid) = Math.Round(s.Number(paid) + x, 2)
                            left = Math.Round(left - x, 2)
                        Next
                    Next
            End Select
        Next
        Dim bal = Balance(id)
        account("account_balance") = bal
        If bal <= 0 AndAlso IsRunning(account) Then
            SetStatus(account, "REPAID", "LOAN PAID OFF")
        ElseIf bal > 0 AndAlso account.Int("status_type_id") = StatusId("REPAID") Then
            SetStatus(account, "DISBURSED", "PAYMENT REVERSED")
        End If
    End Sub

    ''' <summary>Changes the account's status and records the change in its status history.</summary>
    Private Sub SetStatus(account As Row, name As String, narration As String)
        account("status_type_id") = StatusId(name)
        Db.Insert("loans_accounts_statuses", "account_status_id", New Row From {
            {"account_id", account("account_id")}, {"status_type_id", account("status_type_id")}, {"narration", narration},
            {"created_on", Db.TodayText()}, {"created_by", 0}})
    End Sub

    Private Sub CheckStatus(req As ApiRequest, rec As Row, old As Row)
        Api.GetStored(Accounts, rec.V("account_id"))
        Dim status = Db.Find("status_types", "status_type_id", rec.V("status_type_id"))
        If status Is Nothing OrElse Not Db.Same(status.V("applies_to"), "LOANS") Then Throw Api.Fail(400, "Please select the correct status.")
        If Db.IsBlank(rec.V("narration")) Then Throw Api.Fail(400, "Please enter the correct narration.")
        rec("created_by") = req.UserId
    End Sub

#End Region

#Region "Charges"

    ''' <summary>The account's active charges of a time of charge (e.g. DISBURSEMENT).</summary>
    Private Function ChargesAt(account As Row, time As String) As List(Of Row)
        Return Db.FindAll("loans_accounts_charges", "account_id", account("account_id")).Where(Function(c)
                   Dim charge = Db.Find("charges", "charge_id", c.V("charge_id"))
                   Return charge IsNot Nothing AndAlso Db.Same(c.V("is_active"), "Y") AndAlso Db.Same(charge.V("time_of_charge"), time)
               End Function).ToList()
    End Function

    ''' <summary>An account charge's amount: a fixed amount, or its rate of the rate basis, kept within the
    ''' charge's min_charge / max_charge (max 0 = no limit).</summary>
    Private Function ChargeAmount(accountCharge As Row, account As Row) As Double
        Dim charge = Db.Find("charges", "charge_id", accountCharge.V("charge_id"))
        Dim amount = accountCharge.Number("amount_or_rate")
        If Not Db.Same(charge.V("calculation_method"), "FIXED AMOUNT") Then
            Dim sched = Installments(account.Int("account_id"))
            Dim today = Db.TodayText()
            Dim due = sched.Where(Function(s) s.Text("installment_date") <= today).ToList()
            Dim basis As Double
            Select Case charge.Text("rate_basis")
                Case "INTEREST AMOUNT" : basis = sched.Sum(Function(s) s.Number("interest_original"))
                Case "LOAN+INTEREST AMOUNT" : basis = account.Number("principal") + sched.Sum(Function(s) s.Number("interest_original"))
                Case "OVERDUE PRINCIPAL" : basis = due.Sum(Function(s) s.Number("principal_original") - s.Number("principal_paid"))
                Case "OVERDUE PRINCIPAL+INTEREST" : basis = due.Sum(Function(s) s.Number("principal_original") - s.Number("principal_paid") + s.Number("interest_original") - s.Number("interest_paid") - s.Number("interest_waived"))
                Case "OVERDUE AMOUNT" : basis = due.Sum(Function(s) Owed(s))
                Case Else : basis = account.Number("principal")
            End Select
            amount = amount / 100 * basis
        End If
        If charge.Number("max_charge") > 0 Then amount = Math.Min(amount, charge.Number("max_charge"))
        Return Math.Round(Math.Max(amount, charge.Number("min_charge")), 2)
    End Function

    ''' <summary>What is still owed on an installment.</summary>
    Private Function Owed(s As Row) As Double
        Return Math.Round(s.Number("principal_original") + s.Number("interest_original") + s.Number("fee_derived") + s.Number("penalty_derived") -
                          s.Number("principal_paid") - s.Number("interest_paid") - s.Number("interest_waived") - s.Number("fee_paid") - s.Number("penalty_paid"), 2)
    End Function

    Private Sub CheckAccountCharge(req As ApiRequest, rec As Row, old As Row)
        Dim amount As Double
        If Not Db.IsNumber(rec.V("amount_or_rate"), amount) OrElse amount <= 0 Then Throw Api.Fail(400, "Please enter the correct Amount/Rate.")
        rec("amount_or_rate") = amount
        Dim d = Db.AsDate(rec.V("transaction_date"))
        If d = Date.MinValue Then Throw Api.Fail(400, "Please select a date.")
        rec("transaction_date") = Db.DateText(d)
        If Not Db.Same(rec.V("is_active"), "N") Then rec("is_active") = "Y"
        If old IsNot Nothing Then
            RefusePosted(old)
            Return
        End If
        Dim account = Api.GetStored(Accounts, rec.V("account_id"))
        If account.Int("status_type_id") >= StatusId("REPAID") Then
            Throw Api.Fail(409, "The loan account # " & account.Text("account_id") & " is " & Db.Find("status_types", "status_type_id", account("status_type_id")).Text("status_type_name") & "; no charges can be added.")
        End If
        Dim charge = Db.Find("charges", "charge_id", rec.V("charge_id"))
        If charge Is Nothing OrElse Not Db.Same(charge.V("applies_to"), "LOANS") Then Throw Api.Fail(400, "Please select a charge.")
        rec("ref_id") = 0
    End Sub

    ''' <summary>An account charge already posted to the loan is changed only by reversing its transaction.</summary>
    Private Sub RefusePosted(rec As Row)
        Dim ref = rec.Int("ref_id")
        If ref <> 0 AndAlso Db.FindAll("loans_accounts_transactions", "ref_id", ref).Any(Function(t) t.Text("is_reversed") <> "Y") Then
            Throw Api.Fail(409, "The charge was already posted to the loan as transaction # " & ref & "; reverse that transaction instead.")
        End If
    End Sub

    ''' <summary>A MANUAL charge added to a running loan is posted at once (C row) onto the first installment not yet paid.</summary>
    Private Sub PostManualCharge(req As ApiRequest, rec As Row, old As Row)
        If old IsNot Nothing OrElse rec.Text("is_active") <> "Y" Then Return
        Dim account = Api.GetStored(Accounts, rec.V("account_id"))
        Dim charge = Db.Find("charges", "charge_id", rec.V("charge_id"))
        If Not Db.Same(charge.V("time_of_charge"), "MANUAL") OrElse Not IsRunning(account) Then Return
        Dim s = Installments(account.Int("account_id")).FirstOrDefault(Function(x) Owed(x) > 0)
        If s Is Nothing Then Return
        Dim row = NewRow(0, account, rec.Text("transaction_date"), "C", req)
        row("charge_id") = charge.Int("charge_id")
        row("installment_no") = s.Int("installment_no")
        row("debit") = ChargeAmount(rec, account)
        rec("ref_id") = row("ref_id")
        Post(account, row)
        Refresh(account)
    End Sub

#End Region

#Region "Transactions"

    Private Function TransactionsRoute(req As ApiRequest) As Object
        Select Case req.Verb
            Case "GET"
                If req.HasId Then Return Api.Data(Api.Shape(Transactions, Api.GetStored(Transactions, req.Id), req))
                Return Api.ListReply(req, Statement(req), Transactions)
            Case "POST"
                Return Api.Data(Pay(req))
            Case "PUT"
                Return Api.Data(Reverse(req))
        End Select
        Throw Api.Fail(405, "Loan transactions can not be deleted; reverse them instead.")
    End Function

    ''' <summary>All rows in date order, each with the running balance (owed) of its account.</summary>
    Private Function Statement(req As ApiRequest) As List(Of Row)
        Dim running As New Dictionary(Of Integer, Double)
        Dim result As New List(Of Row)
        For Each t In Db.Rows("loans_accounts_transactions").OrderBy(Function(r) r.Text("transaction_date")).ThenBy(Function(r) r.Int("transaction_id"))
            Dim r = Api.Shape(Transactions, t, req)
            Dim id = r.Int("account_id")
            running(id) = Math.Round(If(running.ContainsKey(id), running(id), 0) + r.Number("debit") - r.Number("credit"), 2)
            r("balance") = running(id)
            result.Add(r)
        Next
        Return result
    End Function

    Private Function NewRow(ref As Integer, account As Row, dateText As String, transType As String, req As ApiRequest) As Row
        Dim r = Db.Insert("loans_accounts_transactions", "transaction_id", New Row From {
            {"account_id", account.Int("account_id")}, {"transaction_date", dateText}, {"trans_type", transType},
            {"payment_method_id", 0}, {"payment_ref_no", ""}, {"bank_id", 0}, {"narration", req.Body.Text("narration")},
            {"charge_id", 0}, {"installment_no", 0}, {"credit", 0.0}, {"debit", 0.0},
            {"is_reversed", "N"}, {"reversal_of", 0}, {"created_by", req.UserId}, {"created_on", Db.NowText()}})
        r("ref_id") = If(ref = 0, r("transaction_id"), ref)
        Return r
    End Function

    ''' <summary>The journal entry of a row: money owed by the borrower sits in the product's LOAN PORTFOLIO
    ''' account; cash paid out or in against the cash account, interest against INTEREST INCOME, charges
    ''' against the charge's own account.</summary>
    Private Sub Post(account As Row, t As Row)
        Dim p = Db.Find("loans_products", "product_id", account.V("product_id"))
        Dim client = Db.Find("clients", "client_id", account.V("client_id"))
        Dim office = If(client Is Nothing, 0, client.Int("office_id"))
        Dim portfolio = Ledger.Mapped(p, "LOAN PORTFOLIO"), income = Ledger.Mapped(p, "INTEREST INCOME"), cash = Ledger.CashAccount()
        Dim charge = Db.Find("charges", "charge_id", t.V("charge_id"))
        Dim chargeAccount = If(charge Is Nothing, 0, charge.Int("gl_account_id"))
        Dim what As String
        Dim debitAccount, creditAccount As Integer
        Select Case t.Text("trans_type")
            Case "DP" : what = "LOAN DISBURSAL" : debitAccount = portfolio : creditAccount = cash
            Case "DI" : what = "LOAN INTEREST" : debitAccount = portfolio : creditAccount = income
            Case "IW" : what = "LOAN INTEREST WAIVED" : debitAccount = income : creditAccount = portfolio
            Case "P" : what = "LOAN PAYMENT" : debitAccount = cash : creditAccount = portfolio
            Case Else : what = charge?.Text("charge_name") : debitAccount = portfolio : creditAccount = chargeAccount
        End Select
        Ledger.Post(office, p.Int("currency_id"), t.Text("transaction_date"), what & " ACCOUNT # " & account.Text("account_id"),
                    "LOANS " & t.Text("ref_id"), debitAccount, creditAccount, t.Number("debit") + t.Number("credit"))
    End Sub

    Private Function DateOf(req As ApiRequest) As String
        Dim d = Db.AsDate(req.Body.V("transaction_date"))
        If d = Date.MinValue Then Throw Api.Fail(400, "Please select a date.")
        Return Db.DateText(d)
    End Function

    ''' <summary>The payment method of a cash transaction, with its reference number and bank when it needs them.</summary>
    Private Function MethodOf(req As ApiRequest) As Row
        Dim method = Db.Find("payment_methods", "payment_method_id", req.Body.V("payment_method_id"))
        If method Is Nothing Then Throw Api.Fail(400, "Please select a payment method.")
        If Db.Same(method.V("requires_payment_ref_no"), "Y") AndAlso req.Body.Text("payment_ref_no").Trim() = "" Then Throw Api.Fail(400, "Please enter " & method.Text("payment_ref_no_text"))
        If Db.Same(method.V("requires_bank"), "Y") AndAlso Db.Find("banks", "bank_id", req.Body.V("bank_id")) Is Nothing Then Throw Api.Fail(400, "Please select a bank.")
        Return method
    End Function

    Private Function AmountOf(req As ApiRequest) As Double
        Dim amount As Double
        If Not Db.IsNumber(req.Body.V("amount"), amount) OrElse amount <= 0 Then Throw Api.Fail(400, "Please enter the correct amount.")
        Return Math.Round(amount, 2)
    End Function

    Private Function Money(account As Row, amount As Double) As String
        Dim code = Db.AsText(Db.Find("currencies", "currency_id", Db.Find("loans_products", "product_id", account.V("product_id"))?.V("currency_id"))?.V("currency_code"))
        Return code & " " & amount.ToString("#,##0.00", CultureInfo.InvariantCulture)
    End Function

    Private Function StatusName(account As Row) As String
        Return Db.AsText(Db.Find("status_types", "status_type_id", account.V("status_type_id"))?.V("status_type_name"))
    End Function

    ''' <summary>POST loans_accounts_disbursals: pays out the principal less the disbursal charges (the amount
    ''' the client shows locked), and books the schedule's interest and the first installment charges.</summary>
    Private Function Disburse(req As ApiRequest) As List(Of Row)
        Dim account = Api.GetStored(Accounts, req.Body.V("account_id"))
        Dim id = account.Int("account_id")
        If Disbursed(id) Then Throw Api.Fail(409, "The loan account # " & id & " was already disbursed.")
        If account.Int("status_type_id") <> StatusId("APPROVED") Then Throw Api.Fail(409, "The loan account # " & id & " is " & StatusName(account) & "; only an approved loan can be disbursed.")
        Dim dateText = DateOf(req)
        Dim method = MethodOf(req)
        Dim amount = AmountOf(req)
        Dim kept = ChargesAt(account, "DISBURSEMENT").Select(Function(c) New KeyValuePair(Of Row, Double)(c, ChargeAmount(c, account))).ToList()
        Dim cash = Math.Round(account.Number("principal") - kept.Sum(Function(k) k.Value), 2)
        If cash <= 0 Then Throw Api.Fail(409, "The disbursal charges take up the whole principal of the loan account # " & id & ".")
        If Math.Abs(amount - cash) > 0.005 Then Throw Api.Fail(400, "The amount to disburse is " & Money(account, cash) & " (the principal less the disbursal charges).")

        Dim main = NewRow(0, account, dateText, "DP", req)
        main("payment_method_id") = method.Int("payment_method_id")
        main("payment_ref_no") = req.Body.Text("payment_ref_no")
        main("bank_id") = req.Body.Int("bank_id")
        main("debit") = cash
        Dim ref = main.Int("transaction_id")
        Dim rows As New List(Of Row)
        For Each k In kept
            Dim row = NewRow(ref, account, dateText, "DC", req)
            row("charge_id") = k.Key.Int("charge_id")
            row("debit") = k.Value
            rows.Add(row)
        Next
        Dim interest = Math.Round(Installments(id).Sum(Function(s) s.Number("interest_original")), 2)
        If interest > 0 Then
            Dim row = NewRow(ref, account, dateText, "DI", req)
            row("debit") = interest
            rows.Add(row)
        End If
        For Each c In ChargesAt(account, "FIRST INSTALLMENT")
            Dim row = NewRow(ref, account, dateText, "C", req)
            row("charge_id") = c.Int("charge_id")
            row("installment_no") = 1
            row("debit") = ChargeAmount(c, account)
            rows.Add(row)
        Next
        rows.Insert(0, main)
        For Each r In rows
            Post(account, r)
        Next
        SetStatus(account, "DISBURSED", "LOAN DISBURSED")
        Refresh(account)
        ' The receipt reads the last row: the disbursal itself.
        rows.RemoveAt(0)
        rows.Add(main)
        Return rows.Select(Function(r) Api.Shape(Transactions, r, req)).ToList()
    End Function

    ''' <summary>POST loans_accounts_transactions (trans_type P): a repayment of a running loan, allocated to
    ''' the schedule. A payment that clears the payoff amount of a product that waives interest also
    ''' waives the interest not yet due (IW).</summary>
    Private Function Pay(req As ApiRequest) As List(Of Row)
        If Not Db.Same(req.Body.V("trans_type"), "P") Then Throw Api.Fail(400, "The transaction type of a loan payment must be P; a loan is disbursed through loans_accounts_disbursals.")
        Dim account = Api.GetStored(Accounts, req.Body.V("account_id"))
        Dim id = account.Int("account_id")
        If Not Disbursed(id) Then Throw Api.Fail(409, "The loan account # " & id & " has not been disbursed yet.")
        If Not IsRunning(account) Then Throw Api.Fail(409, "The loan account # " & id & " is " & StatusName(account) & "; no payments can be made.")
        Dim dateText = DateOf(req)
        Dim method = MethodOf(req)
        Dim amount = AmountOf(req)
        Dim bal = Balance(id), waive = Waivable(account)
        Dim payoff = Math.Round(bal - waive, 2)
        If amount > payoff + 0.005 Then Throw Api.Fail(409, "The payment of " & Money(account, amount) & " is more than the " & Money(account, payoff) & " needed to pay off the loan.")

        Dim rows As New List(Of Row)
        Dim ref = 0
        If waive > 0 AndAlso amount >= payoff - 0.005 Then
            Dim iw = NewRow(0, account, dateText, "IW", req)
            iw("credit") = waive
            ref = iw.Int("transaction_id")
            rows.Add(iw)
        End If
        Dim main = NewRow(ref, account, dateText, "P", req)
        main("payment_method_id") = method.Int("payment_method_id")
        main("payment_ref_no") = req.Body.Text("payment_ref_no")
        main("bank_id") = req.Body.Int("bank_id")
        main("credit") = amount
        rows.Add(main)
        For Each r In rows
            Post(account, r)
        Next
        Refresh(account)
        Return rows.Select(Function(r) Api.Shape(Transactions, r, req)).ToList()
    End Function

    ''' <summary>PUT /{ref_id} {"account_id"}: writes the opposite of every row of a payment or charge posting
    ''' (P→RP, C→RC, IW→DI: the waived interest is owed again) and the opposite journal entries. A
    ''' disbursal is not reversed.</summary>
    Private Function Reverse(req As ApiRequest) As List(Of Row)
        If Not req.HasId Then Throw Api.Fail(400, "No transaction was chosen to reverse.")
        Dim rows = Db.FindAll("loans_accounts_transactions", "ref_id", req.IdValue)
        If rows.Count = 0 Then Throw Api.Fail(404, "The transaction # " & req.Id & " was not found.")
        If req.Body.ContainsKey("account_id") AndAlso Not rows.Any(Function(r) Db.Same(r.V("account_id"), req.Body.V("account_id"))) Then
            Throw Api.Fail(404, "The transaction # " & req.Id & " is not on the loan account # " & req.Body.Text("account_id") & ".")
        End If
        If rows.Any(Function(r) r.Int("reversal_of") <> 0) Then Throw Api.Fail(409, "The transaction # " & req.Id & " is a reversal and can not be reversed.")
        If rows.Any(Function(r) r.Text("is_reversed") = "Y") Then Throw Api.Fail(409, "The transaction # " & req.Id & " was already reversed.")
        If rows.Any(Function(r) r.Text("trans_type") = "DP") Then Throw Api.Fail(409, "A loan disbursal can not be reversed; change the status of the loan instead.")
        Dim account = Api.GetStored(Accounts, rows(0).V("account_id"))
        If account.Int("status_type_id") > StatusId("REPAID") Then Throw Api.Fail(409, "The loan account # " & account.Text("account_id") & " is " & StatusName(account) & "; its transactions can not be reversed.")

        Dim today = Db.TodayText()
        Dim result As New List(Of Row)
        Dim ref = 0
        For Each r In rows
            Dim rev = NewRow(ref, account, If(r.Text("transaction_date") > today, r.Text("transaction_date"), today), r.Text("trans_type"), req)
            If ref = 0 Then ref = rev.Int("transaction_id")
            For Each k In {"payment_method_id", "payment_ref_no", "bank_id", "charge_id", "installment_no"}
                rev(k) = r(k)
            Next
            Select Case r.Text("trans_type")
                Case "P" : rev("trans_type") = "RP"
                Case "IW" : rev("trans_type") = "DI"
                Case Else : rev("trans_type") = "RC"
            End Select
            rev("narration") = "REVERSAL OF # " & r.Text("transaction_id")
            rev("credit") = r("debit")
            rev("debit") = r("credit")
            rev("reversal_of") = r.Int("transaction_id")
            r("is_reversed") = "Y"
            result.Add(Api.Shape(Transactions, rev, req))
        Next

        For Each entry In Db.FindAll("journal_entries", "source", "LOANS " & req.Id)
            Dim items = CType(entry("journal_entries_items"), IEnumerable(Of Row)).ToList()
            Dim debit = items.First(Function(i) i.Number("debit") > 0), credit = items.First(Function(i) i.Number("credit") > 0)
            Ledger.Post(entry.Int("office_id"), entry.Int("currency_id"), If(entry.Text("transaction_date") > today, entry.Text("transaction_date"), today), "REVERSAL: " & entry.Text("description"), "LOANS " & ref,
                        credit.Int("gl_account_id"), debit.Int("gl_account_id"), debit.Number("debit"))
        Next
        Refresh(account)
        Return result
    End Function

#End Region
End Module
