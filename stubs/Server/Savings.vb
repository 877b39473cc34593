' Stand-in for the program's REST/JSON server (not in the source): the Savings area,
' i.e. savings accounts and their transactions, transfers, notes, standing instructions, interest, statuses, charges (shared/spec/savings.md).
' An account's balance is computed from its savings_accounts_transactions rows (credit - debit;
' Savings.Balance). A deposit writes one D row; a withdrawal one C row per active WITHDRAWAL charge
' of the account and then the W row; a transfer the TRANSFER charges, a T credit row on the target
' and a T debit row on the source. All rows of one posting share a ref_id, the key a reversal
' (PUT /{ref_id}) is sent with. A charge of any other time is taken when it is applied to the account.
' Interest accrues per completed compounding period (DAILY / MONTHLY) on the period's minimum or
' average daily balance plus the interest accrued before it; posting it writes an INT row and keeps
' the posted periods in savings_accounts_interests (a payout plan pays the interest out at once).
Module Savings
    Public Accounts As ResourceDef
    Public Transactions As ResourceDef
    Public AccountCharges As ResourceDef

    ''' <summary>Charge times taken at an event; a charge of any other time is taken when applied.</summary>
    Private ReadOnly EventTimes As String() = {"WITHDRAWAL", "TRANSFER"}

    Public Sub Register()
        Accounts = Api.Crud(New ResourceDef With {.Name = "savings_accounts", .IdField = "account_id", .Label = "savings account",
            .Verbs = "GET,POST,PUT", .DefaultSort = "account_id",
            .SearchColumns = {"account_id", "first_name", "middle_name", "last_name", "business_name", "product_name", "office_name"},
            .NoUpdate = {"client_id", "product_id", "status_type_id", "created_on"},
            .Defaults = New Row From {{"auto_pay_off_interest", "N"}},
            .BeforeSave = AddressOf CheckAccount,
            .AfterSave = AddressOf CopyProductCharges,
            .Compute = Sub(req, r)
                           Dim id = r.Int("account_id")
                           r("account_balance") = Balance(id)
                           Dim rows = Interest(id)
                           r("interest_earned") = Math.Round(rows.Sum(Function(i) i.Number("interest_amount")), 2)
                           r("interest_posted") = Math.Round(rows.Where(Function(i) Db.Same(i.V("is_posted"), "Y")).Sum(Function(i) i.Number("interest_amount")), 2)
                       End Sub}.Join("client_id", "clients", "client_type_id", "first_name", "middle_name", "last_name", "business_name", "office_id", "profile_photo") _
            .Join("office_id", "offices", "office_name") _
            .Join("product_id", "savings_products", "product_name", "currency_id") _
            .Join("currency_id", "currencies", "currency_code") _
            .Join("status_type_id", "status_types", "status_type_name"))

        Transactions = Api.Crud(New ResourceDef With {.Name = "savings_accounts_transactions", .IdField = "transaction_id", .Label = "transaction"} _
            .Join("payment_method_id", "payment_methods", "payment_method_name") _
            .Join("bank_id", "banks", "bank_name") _
            .Join("charge_id", "charges", "charge_name"))
        Api.Route("savings_accounts_transactions", AddressOf TransactionsRoute)

        ' A PUT moves no charge to another account or charge: account_id and charge_id are kept.
        AccountCharges = Api.Crud(New ResourceDef With {.Name = "savings_accounts_charges", .IdField = "account_charge_id", .Label = "account charge",
            .NoUpdate = {"account_id", "charge_id"}, .DefaultSort = "transaction_date, account_charge_id",
            .BeforeSave = AddressOf CheckAccountCharge,
            .AfterSave = AddressOf TakeAppliedCharge,
            .BeforeDelete = AddressOf ReturnAppliedCharge,
            .Compute = Sub(req, r) r("amount_or_rate") = Db.AsNumber(r.V("amount_or_rate"))}.Join("charge_id", "charges", "charge_name", "charge_type", "frequency", "time_of_charge", "calculation_method", "rate_basis", "currency_id", "gl_account_id") _
            .Join("currency_id", "currencies", "currency_code"))

        Api.Crud(New ResourceDef With {.Name = "savings_accounts_statuses", .IdField = "account_status_id", .Label = "status change",
            .Verbs = "GET,POST", .DefaultSort = "created_on, account_status_id",
            .BeforeSave = AddressOf CheckStatus,
            .AfterSave = Sub(req, rec, old) Api.GetStored(Accounts, rec.V("account_id"))("status_type_id") = rec.Int("status_type_id")
        }.Join("status_type_id", "status_types", "status_type_name"))

        ' Edits send account_id 0 (the form is not told the account): it is ignored on PUT.
        Api.Crud(New ResourceDef With {.Name = "savings_accounts_notes", .IdField = "note_id", .Label = "note",
            .NoUpdate = {"account_id"}, .DefaultSort = "-created_on, -note_id",
            .BeforeSave = Sub(req, rec, old)
                              If Db.IsBlank(rec.V("narration")) Then Throw Api.Fail(400, "Please enter the correct narration.")
                              If Db.AsDate(rec.V("created_on")) = Date.MinValue Then Throw Api.Fail(400, "Please select a date.")
                              If old Is Nothing Then Api.GetStored(Accounts, rec.V("account_id"))
                          End Sub})

        Api.Crud(New ResourceDef With {.Name = "savings_accounts_standing_instructions", .IdField = "standing_instructions_id", .Label = "standing instruction",
            .NoUpdate = {"account_id"}, .DefaultSort = "created_on, standing_instructions_id",
            .BeforeSave = AddressOf CheckStandingInstruction})

        Api.Route("savings_accounts_interests", Function(req)
                                                    If req.Verb = "POST" Then Return Api.Data(PostInterest(req))
                                                    If req.Verb <> "GET" Then Throw Api.Fail(405, "Interest can only be listed or posted.")
                                                    Dim ids = If(req.Q("account_id") = "", Db.Rows("savings_accounts").Select(Function(a) a.Int("account_id")), {Db.AsInt(req.Q("account_id"))})
                                                    Return Api.ListReply(req, ids.SelectMany(Function(id) Interest(id)).ToList())
                                                End Function)
    End Sub

    ''' <summary>The money on a savings account.</summary>
    Public Function Balance(accountId As Integer) As Double
        Return Math.Round(Db.FindAll("savings_accounts_transactions", "account_id", accountId).Sum(Function(t) t.Number("credit") - t.Number("debit")), 2)
    End Function

    Private Function StatusId(name As String) As Integer
        Return Clients.StatusId("SAVINGS", name)
    End Function

    Private Function ProductOf(account As Row) As Row
        Dim p = Db.Find("savings_products", "product_id", account.V("product_id"))
        If p Is Nothing Then Throw Api.Fail(409, "The product of the savings account # " & account.Text("account_id") & " no longer exists.")
        Return p
    End Function

    ''' <summary>An amount with the product's currency code, e.g. "KES 1,250.00".</summary>
    Private Function Money(p As Row, amount As Double) As String
        Dim currency = Db.Find("currencies", "currency_id", p.V("currency_id"))
        Return If(currency Is Nothing, "", currency.Text("currency_code") & " ") & amount.ToString("#,##0.00", CultureInfo.InvariantCulture)
    End Function

    Private Sub CheckAccount(req As ApiRequest, rec As Row, old As Row)
        If old Is Nothing Then
            If Db.Find("savings_products", "product_id", rec.V("product_id")) Is Nothing Then Throw Api.Fail(400, "Please select a product.")
            If Db.Find("clients", "client_id", rec.V("client_id")) Is Nothing Then Throw Api.Fail(400, "The client # " & rec.Text("client_id") & " was not found.")
            If Db.AsDate(rec.V("created_on")) = Date.MinValue Then Throw Api.Fail(400, "Please select a date.")
            rec("status_type_id") = StatusId("APPROVED")
        End If
        If rec.Text("auto_pay_off_interest") <> "Y" AndAlso rec.Text("auto_pay_off_interest") <> "N" Then Throw Api.Fail(400, "Please select the correct interest plan.")
    End Sub

    Private Sub CopyProductCharges(req As ApiRequest, rec As Row, old As Row)
        If old Is Nothing Then Products.CopyCharges("savings_products", "savings_accounts_charges", rec)
    End Sub

    Private Sub CheckStatus(req As ApiRequest, rec As Row, old As Row)
        Dim account = Api.GetStored(Accounts, rec.V("account_id"))
        Dim status = Db.Find("status_types", "status_type_id", rec.V("status_type_id"))
        If status Is Nothing OrElse Not Db.Same(status.V("applies_to"), "SAVINGS") Then Throw Api.Fail(400, "Please select the correct status.")
        If Db.IsBlank(rec.V("narration")) Then Throw Api.Fail(400, "Please enter the correct narration.")
        Dim held = Balance(account.Int("account_id"))
        If status.Int("status_type_id") = StatusId("CLOSED") AndAlso held <> 0 Then
            Throw Api.Fail(409, "The savings account # " & account.Text("account_id") & " still holds " & Money(ProductOf(account), held) & "; withdraw or transfer it before closing the account.")
        End If
        rec("created_by") = req.UserId
    End Sub

    Private Sub CheckStandingInstruction(req As ApiRequest, rec As Row, old As Row)
        If old Is Nothing Then OpenAccount(rec.V("account_id"))
        If Db.AsDate(rec.V("created_on")) = Date.MinValue Then Throw Api.Fail(400, "Please select a date.")
        Dim tables As New Dictionary(Of String, String) From {{"SAVINGS", "savings_accounts"}, {"LOANS", "loans_accounts"}, {"SHARES", "shares_accounts"}}
        Dim kind = rec.Text("credit_account_type")
        If Not tables.ContainsKey(kind) Then Throw Api.Fail(400, "Please select the correct credit account type.")
        If Db.Find(tables(kind), "account_id", rec.V("credit_account_id")) Is Nothing Then
            Throw Api.Fail(404, "The " & kind.ToLowerInvariant() & " account # " & rec.Text("credit_account_id") & " to credit was not found.")
        End If
        If kind = "SAVINGS" AndAlso Db.Same(rec.V("credit_account_id"), rec.V("account_id")) Then Throw Api.Fail(400, "An account can not pay a standing instruction to itself.")
        Dim amount As Double
        If Not Db.IsNumber(rec.V("amount_or_shares"), amount) OrElse amount <= 0 Then Throw Api.Fail(400, "Please enter the correct amount or shares.")
        rec("amount_or_shares") = amount
        Dim starts = Db.AsDate(rec.V("start_date")), ends = Db.AsDate(rec.V("end_date"))
        If starts = Date.MinValue OrElse ends = Date.MinValue OrElse ends < starts Then Throw Api.Fail(400, "The end date can not be before the start date.")
        Select Case rec.Text("frequency")
            Case "MONTHLY"
                If rec.Int("day_of_the_month") < 1 OrElse rec.Int("day_of_the_month") > 31 Then Throw Api.Fail(400, "Please enter the correct day of the month.")
                rec("day_of_the_week") = -1
            Case "WEEKLY"
                If rec.Int("day_of_the_week") < 0 OrElse rec.Int("day_of_the_week") > 6 Then Throw Api.Fail(400, "Please enter the correct day of the week.")
                rec("day_of_the_month") = 0
            Case Else
                Throw Api.Fail(400, "Please select the correct frequency.")
        End Select
        rec("day_of_the_week") = rec.Int("day_of_the_week")
        rec("day_of_the_month") = rec.Int("day_of_the_month")
        If Not Db.Same(rec.V("is_active"), "N") Then rec("is_active") = "Y"
    End Sub

    ''' <summary>What an account charge takes: its fixed amount, or its rate of the base amount.</summary>
    Private Function ChargeAmount(accountCharge As Row, charge As Row, base As Double) As Double
        Dim amount = accountCharge.Number("amount_or_rate")
        If Not Db.Same(charge.V("calculation_method"), "FIXED AMOUNT") Then amount = amount / 100 * base
        Return Math.Round(amount, 2)
    End Function

    ''' <summary>A charge that is not taken at an event is taken when it is applied (active).</summary>
    Private Function TakenNow(rec As Row, charge As Row) As Boolean
        Return Db.Same(rec.V("is_active"), "Y") AndAlso Not EventTimes.Contains(charge.Text("time_of_charge"))
    End Function

    Private Sub CheckAccountCharge(req As ApiRequest, rec As Row, old As Row)
        Dim amount As Double
        If Not Db.IsNumber(rec.V("amount_or_rate"), amount) OrElse amount <= 0 Then Throw Api.Fail(400, "Please enter the correct Amount/Rate.")
        rec("amount_or_rate") = amount
        If Db.AsDate(rec.V("transaction_date")) = Date.MinValue Then Throw Api.Fail(400, "Please select a date.")
        rec("transaction_date") = Db.DateText(Db.AsDate(rec.V("transaction_date")))
        If Not Db.Same(rec.V("is_active"), "N") Then rec("is_active") = "Y"
        If old IsNot Nothing Then Return
        Dim account = OpenAccount(rec.V("account_id"))
        Dim charge = Db.Find("charges", "charge_id", rec.V("charge_id"))
        If charge Is Nothing OrElse Not Db.Same(charge.V("applies_to"), "SAVINGS") Then Throw Api.Fail(400, "Please select a charge.")
        If Not TakenNow(rec, charge) Then Return
        Dim held = Balance(account.Int("account_id"))
        Dim due = ChargeAmount(rec, charge, held)
        If due > held Then
            Throw Api.Fail(409, "Sorry, the savings account # " & account.Text("account_id") & " holds only " & Money(ProductOf(account), held) & "; the charge of " & Money(ProductOf(account), due) & " can not be taken.")
        End If
    End Sub

    ''' <summary>Takes an applied charge from the account (a C row that keeps the account_charge_id).</summary>
    Private Sub TakeAppliedCharge(req As ApiRequest, rec As Row, old As Row)
        If old IsNot Nothing Then Return
        Dim charge = Db.Find("charges", "charge_id", rec.V("charge_id"))
        If Not TakenNow(rec, charge) Then Return
        Dim account = Api.GetStored(Accounts, rec.V("account_id"))
        Dim due = ChargeAmount(rec, charge, Balance(account.Int("account_id")))
        Dim row = NewRow(0, account, rec.Text("transaction_date"), "C", "", req.UserId)
        row("charge_id") = charge.Int("charge_id")
        row("charge_amount") = due
        row("debit") = due
        row("amount") = due
        row("account_charge_id") = rec.Int("account_charge_id")
        Journal(account, row.Text("transaction_date"), charge.Text("charge_name") & " SAVINGS ACCOUNT # " & account.Text("account_id"), row.Int("ref_id"),
                Ledger.Mapped(ProductOf(account), "SAVINGS CONTROL"), charge.Int("gl_account_id"), due)
    End Sub

    ''' <summary>Deleting an applied charge gives back what applying it took (an RC row).</summary>
    Private Sub ReturnAppliedCharge(req As ApiRequest, rec As Row)
        For Each row In Db.FindAll("savings_accounts_transactions", "account_charge_id", rec("account_charge_id")).Where(Function(t) t.Text("trans_type") = "C" AndAlso Not Db.Same(t.V("is_reversed"), "Y")).ToList()
            ReverseRows(req, New List(Of Row) From {row})
        Next
    End Sub

    Private Function TransactionsRoute(req As ApiRequest) As Object
        Select Case req.Verb
            Case "GET"
                If req.HasId Then Return Api.Data(Api.Shape(Transactions, Api.GetStored(Transactions, req.Id), req))
                Return Api.ListReply(req, Statement(req), Transactions)
            Case "POST"
                Select Case req.Body.Text("trans_type").ToUpperInvariant()
                    Case "D", "W" : Return Api.Data(DepositOrWithdraw(req))
                    Case "T" : Return Api.Data(Transfer(req))
                End Select
                Throw Api.Fail(400, "The transaction type must be D (deposit), W (withdrawal) or T (transfer).")
            Case "PUT"
                If Not req.HasId Then Throw Api.Fail(400, "No transaction was chosen to reverse.")
                Dim rows = Db.FindAll("savings_accounts_transactions", "ref_id", req.IdValue)
                If rows.Count = 0 Then Throw Api.Fail(404, "The transaction # " & req.Id & " was not found.")
                If req.Body.ContainsKey("account_id") AndAlso Not rows.Any(Function(r) Db.Same(r.V("account_id"), req.Body.V("account_id"))) Then
                    Throw Api.Fail(404, "The transaction # " & req.Id & " is not on the savings account # " & req.Body.Text("account_id") & ".")
                End If
                Return Api.Data(ReverseRows(req, rows))
        End Select
        Throw Api.Fail(405, "Savings transactions can not be deleted; reverse them instead.")
    End Function

    ''' <summary>All rows in date order, each with the running balance of its account.</summary>
    Private Function Statement(req As ApiRequest) As List(Of Row)
        Dim running As New Dictionary(Of Integer, Double)
        Dim result As New List(Of Row)
        Dim rows As IEnumerable(Of Row) = Db.Rows("savings_accounts_transactions")
        If req.Q("account_id") <> "" Then rows = Db.FindAll("savings_accounts_transactions", "account_id", req.Q("account_id"))
        For Each t In rows.OrderBy(Function(r) r.Text("transaction_date")).ThenBy(Function(r) r.Int("transaction_id"))
            Dim r = Api.Shape(Transactions, t, req)
            Dim id = r.Int("account_id")
            running(id) = Math.Round(If(running.ContainsKey(id), running(id), 0) + r.Number("credit") - r.Number("debit"), 2)
            r("balance") = running(id)
            result.Add(r)
        Next
        Return result
    End Function

    ''' <summary>The savings account, refused unless it is approved or dormant.</summary>
    Private Function OpenAccount(id As Object) As Row
        Dim account = Api.GetStored(Accounts, id)
        Dim status = account.Int("status_type_id")
        If status <> StatusId("APPROVED") AndAlso status <> StatusId("DORMANT") Then
            Dim s = Db.Find("status_types", "status_type_id", status)
            Throw Api.Fail(409, "The savings account # " & account.Text("account_id") & " is " & If(s Is Nothing, "not open", s.Text("status_type_name").ToLowerInvariant()) & "; no transactions can be made on it.")
        End If
        Return account
    End Function

    ''' <summary>The transaction date: a date, not in the future, and earlier than today only with permission 311.</summary>
    Private Function DateOf(req As ApiRequest) As String
        Dim d = Db.AsDate(req.Body.V("transaction_date"))
        If d = Date.MinValue Then Throw Api.Fail(400, "Please select a date.")
        If d.Date > Date.Today Then Throw Api.Fail(400, "The transaction date can not be in the future.")
        If d.Date < Date.Today AndAlso Not Api.IsAllowed(req.User, 311) Then Throw Api.Fail(403, "You are not allowed to backdate transactions; please use today's date.")
        Return Db.DateText(d)
    End Function

    Private Function AmountOf(req As ApiRequest) As Double
        Dim amount As Double
        If Not Db.IsNumber(req.Body.V("amount"), amount) OrElse Math.Round(amount, 2) <= 0 Then Throw Api.Fail(400, "Please enter the correct amount.")
        Return Math.Round(amount, 2)
    End Function

    Private Function NewRow(ref As Integer, account As Row, dateText As String, transType As String, narration As String, userId As Integer) As Row
        Dim r = Db.Insert("savings_accounts_transactions", "transaction_id", New Row From {
            {"account_id", account.Int("account_id")}, {"transaction_date", dateText}, {"trans_type", transType},
            {"payment_method_id", 0}, {"payment_ref_no", ""}, {"bank_id", 0}, {"narration", narration},
            {"charge_id", 0}, {"charge_amount", 0}, {"credit", 0}, {"debit", 0}, {"transfer_account_id", 0},
            {"amount", 0}, {"is_reversed", "N"}, {"reversal_of", 0}, {"created_by", userId}, {"created_on", Db.NowText()}})
        r("ref_id") = If(ref = 0, r("transaction_id"), ref)
        Return r
    End Function

    ''' <summary>Posts to the journal in the account's office and product currency.</summary>
    Private Sub Journal(account As Row, dateText As String, what As String, ref As Integer, debitAccount As Integer, creditAccount As Integer, amount As Double)
        If debitAccount = creditAccount Then Return
        Dim client = Db.Find("clients", "client_id", account.V("client_id"))
        Ledger.Post(If(client Is Nothing, 0, client.Int("office_id")), ProductOf(account).Int("currency_id"), dateText, what, "SAVINGS " & ref, debitAccount, creditAccount, amount)
    End Sub

    ''' <summary>The active charges of the account taken at an event, with their amounts on the base amount.</summary>
    Private Function EventCharges(account As Row, time As String, base As Double) As List(Of KeyValuePair(Of Row, Double))
        Dim result As New List(Of KeyValuePair(Of Row, Double))
        For Each c In Db.FindAll("savings_accounts_charges", "account_id", account.V("account_id"))
            Dim charge = Db.Find("charges", "charge_id", c.V("charge_id"))
            If charge Is Nothing OrElse Not Db.Same(c.V("is_active"), "Y") OrElse Not Db.Same(charge.V("time_of_charge"), time) Then Continue For
            result.Add(New KeyValuePair(Of Row, Double)(charge, ChargeAmount(c, charge, base)))
        Next
        Return result
    End Function

    ''' <summary>Refuses taking money out that would leave less than the product's minimum operating balance.</summary>
    Private Sub CheckFunds(account As Row, p As Row, what As String, amount As Double, charges As Double)
        Dim held = Balance(account.Int("account_id"))
        Dim minimum = p.Number("min_operating_balance")
        If held - amount - charges < minimum Then
            Throw Api.Fail(409, "Sorry, the " & what & " of " & Money(p, amount) & If(charges > 0, " (charges " & Money(p, charges) & ")", "") &
                           " would leave " & Money(p, held - amount - charges) & " on the savings account # " & account.Text("account_id") &
                           ", below the minimum operating balance of " & Money(p, minimum) & ". The balance is " & Money(p, held) & ".")
        End If
    End Sub

    ''' <summary>Writes the C rows of the event charges and their journal lines.</summary>
    Private Function TakeCharges(req As ApiRequest, ref As Integer, account As Row, dateText As String, charges As List(Of KeyValuePair(Of Row, Double)),
                                 methodId As Integer, what As String) As List(Of Row)
        Dim result As New List(Of Row)
        Dim control = Ledger.Mapped(ProductOf(account), "SAVINGS CONTROL")
        For Each c In charges
            If c.Value <= 0 Then Continue For
            Dim row = NewRow(ref, account, dateText, "C", "", req.UserId)
            row("payment_method_id") = methodId
            row("charge_id") = c.Key.Int("charge_id")
            row("charge_amount") = c.Value
            row("debit") = c.Value
            row("amount") = c.Value
            Journal(account, dateText, c.Key.Text("charge_name") & " " & what, ref, control, c.Key.Int("gl_account_id"), c.Value)
            result.Add(Api.Shape(Transactions, row, req))
        Next
        Return result
    End Function

    ''' <summary>Deposit (D) or withdrawal (W) with a payment method; the reply ends with the main row.</summary>
    Private Function DepositOrWithdraw(req As ApiRequest) As List(Of Row)
        Dim transType = req.Body.Text("trans_type").ToUpperInvariant()
        Dim account = OpenAccount(req.Body.V("account_id"))
        Dim p = ProductOf(account)
        Dim dateText = DateOf(req)
        Dim method = Db.Find("payment_methods", "payment_method_id", req.Body.V("payment_method_id"))
        If method Is Nothing Then Throw Api.Fail(400, "Please select a payment method.")
        If Db.Same(method.V("requires_payment_ref_no"), "Y") AndAlso req.Body.Text("payment_ref_no").Trim() = "" Then Throw Api.Fail(400, "Please enter " & method.Text("payment_ref_no_text"))
        If Db.Same(method.V("requires_bank"), "Y") AndAlso Db.Find("banks", "bank_id", req.Body.V("bank_id")) Is Nothing Then Throw Api.Fail(400, "Please select a bank.")
        Dim amount = AmountOf(req)
        Dim charges As New List(Of KeyValuePair(Of Row, Double))
        If transType = "W" Then
            Dim most = p.Number("max_amount_per_withdrawal")
            If most > 0 AndAlso amount > most Then Throw Api.Fail(409, "Sorry, at most " & Money(p, most) & " can be withdrawn at a time from " & p.Text("product_name") & ".")
            charges = EventCharges(account, "WITHDRAWAL", amount)
            CheckFunds(account, p, "withdrawal", amount, charges.Sum(Function(c) c.Value))
        End If

        Dim main = NewRow(0, account, dateText, transType, req.Body.Text("narration"), req.UserId)
        main("payment_method_id") = method.Int("payment_method_id")
        main("payment_ref_no") = req.Body.Text("payment_ref_no")
        main("bank_id") = req.Body.Int("bank_id")
        main(If(transType = "D", "credit", "debit")) = amount
        main("amount") = amount
        Dim ref = main.Int("transaction_id")
        Dim what = If(transType = "D", "SAVINGS DEPOSIT", "SAVINGS WITHDRAWAL") & " ACCOUNT # " & account.Text("account_id")
        Dim cash = Ledger.CashAccount(), control = Ledger.Mapped(p, "SAVINGS CONTROL")
        If transType = "D" Then
            Journal(account, dateText, what, ref, cash, control, amount)
        Else
            Journal(account, dateText, what, ref, control, cash, amount)
        End If
        Dim result = TakeCharges(req, ref, account, dateText, charges, method.Int("payment_method_id"), what)
        ' The receipt reads the last row: the deposit or withdrawal itself.
        result.Add(Api.Shape(Transactions, main, req))
        Return result
    End Function

    ''' <summary>Moves money to another open savings account of the same currency.</summary>
    Private Function Transfer(req As ApiRequest) As List(Of Row)
        Dim source = OpenAccount(req.Body.V("account_id"))
        If Db.Find("savings_accounts", "account_id", req.Body.V("transfer_account_id")) Is Nothing Then
            Throw Api.Fail(404, "The savings account # " & req.Body.Text("transfer_account_id") & " that you are transferring to was not found.")
        End If
        Dim target = OpenAccount(req.Body.V("transfer_account_id"))
        If target Is source Then Throw Api.Fail(400, "Please choose another account to transfer the money to.")
        Dim p = ProductOf(source), targetProduct = ProductOf(target)
        If p.Int("currency_id") <> targetProduct.Int("currency_id") Then Throw Api.Fail(409, "Money can only be transferred to a savings account of the same currency.")
        Dim dateText = DateOf(req)
        Dim amount = AmountOf(req)
        Dim charges = EventCharges(source, "TRANSFER", amount)
        CheckFunds(source, p, "transfer", amount, charges.Sum(Function(c) c.Value))

        Dim out = NewRow(0, source, dateText, "T", req.Body.Text("narration"), req.UserId)
        out("debit") = amount
        out("amount") = amount
        out("transfer_account_id") = target.Int("account_id")
        Dim ref = out.Int("transaction_id")
        Dim inRow = NewRow(ref, target, dateText, "T", req.Body.Text("narration"), req.UserId)
        inRow("credit") = amount
        inRow("amount") = amount
        inRow("transfer_account_id") = source.Int("account_id")
        Dim what = "SAVINGS TRANSFER ACCOUNT # " & source.Text("account_id") & " TO # " & target.Text("account_id")
        Journal(source, dateText, what, ref, Ledger.Mapped(p, "SAVINGS CONTROL"), Ledger.Mapped(targetProduct, "SAVINGS CONTROL"), amount)
        Dim result = TakeCharges(req, ref, source, dateText, charges, 0, what)
        result.Add(Api.Shape(Transactions, inRow, req))
        result.Add(Api.Shape(Transactions, out, req))
        Return result
    End Function

    ''' <summary>Writes the opposite of every row of a posting (D→RD, W→RW, C→RC, T→T the other way)
    ''' and the opposite journal entries. Interest postings and reversals are refused.</summary>
    Private Function ReverseRows(req As ApiRequest, rows As List(Of Row)) As List(Of Row)
        Dim key = rows(0).Text("transaction_id")
        If rows.Any(Function(r) r.Text("trans_type") = "INT") Then Throw Api.Fail(409, "Posted interest can not be reversed.")
        If rows.Any(Function(r) r.Int("reversal_of") <> 0) Then Throw Api.Fail(409, "The transaction # " & key & " is a reversal and can not be reversed.")
        If rows.Any(Function(r) Db.Same(r.V("is_reversed"), "Y")) Then Throw Api.Fail(409, "The transaction # " & key & " was already reversed.")
        For Each g In rows.GroupBy(Function(r) r.Int("account_id"))
            Dim change = g.Sum(Function(r) r.Number("credit") - r.Number("debit"))
            Dim held = Balance(g.Key)
            If held - change < 0 Then
                Throw Api.Fail(409, "Sorry, the savings account # " & g.Key & " holds only " & Money(ProductOf(Api.GetStored(Accounts, g.Key)), held) & "; the transaction # " & key & " can not be reversed.")
            End If
        Next

        Dim today = Db.TodayText()
        Dim result As New List(Of Row)
        Dim ref = 0
        For Each r In rows
            Dim account = Api.GetStored(Accounts, r.V("account_id"))
            Dim rev = NewRow(ref, account, today, r.Text("trans_type"), "REVERSAL OF # " & r.Text("transaction_id"), req.UserId)
            If ref = 0 Then ref = rev.Int("transaction_id")
            For Each k In {"payment_method_id", "payment_ref_no", "bank_id", "charge_id", "transfer_account_id", "amount"}
                rev(k) = r(k)
            Next
            Select Case r.Text("trans_type")
                Case "D" : rev("trans_type") = "RD"
                Case "W" : rev("trans_type") = "RW"
                Case "C" : rev("trans_type") = "RC"
            End Select
            rev("credit") = r("debit")
            rev("debit") = r("credit")
            rev("charge_amount") = -r.Number("charge_amount")
            rev("reversal_of") = r.Int("transaction_id")
            r("is_reversed") = "Y"
            result.Add(Api.Shape(Transactions, rev, req))
        Next

        For Each entry In Db.FindAll("journal_entries", "source", "SAVINGS " & rows(0).Text("ref_id"))
            Dim items = CType(entry("journal_entries_items"), IEnumerable(Of Row)).ToList()
            Dim debit = items.First(Function(i) i.Number("debit") > 0), credit = items.First(Function(i) i.Number("credit") > 0)
            Ledger.Post(entry.Int("office_id"), entry.Int("currency_id"), today, "REVERSAL: " & entry.Text("description"), "SAVINGS " & ref,
                        credit.Int("gl_account_id"), debit.Int("gl_account_id"), debit.Number("debit"))
        Next
        Return result
    End Function

    ''' <summary>
    ''' The account's interest rows: the posted periods as stored, then one row for each completed
    ''' compounding period since (not posted). A period earns rate/365 a day on its minimum or average
    ''' end-of-day balance plus the interest accrued before it, when that is at least the product's
    ''' minimum interest-earning balance.
    ''' </summary>
    Public Function Interest(accountId As Integer) As List(Of Row)
        Dim result = Db.FindAll("savings_accounts_interests", "account_id", accountId).OrderBy(Function(r) r.Text("transaction_date")).ToList()
        Dim account = Db.Find("savings_accounts", "account_id", accountId)
        Dim p = If(account Is Nothing, Nothing, Db.Find("savings_products", "product_id", account.V("product_id")))
        If p Is Nothing Then Return result
        Dim rate = p.Number("annual_interest_rate"), period = p.Text("interest_compounding_period"), method = p.Text("interest_calculation_method")
        If rate <= 0 OrElse (period <> "DAILY" AndAlso period <> "MONTHLY") OrElse (method <> "AVERAGE BALANCE" AndAlso method <> "MINIMUM BALANCE") Then Return result
        Dim start = If(result.Count > 0, Db.AsDate(result.Last().V("transaction_date")).AddDays(1), Db.AsDate(account.V("created_on")).Date)
        If start = Date.MinValue Then Return result
        Dim rows = Db.FindAll("savings_accounts_transactions", "account_id", accountId).Select(Function(t) New KeyValuePair(Of Date, Double)(Db.AsDate(t.V("transaction_date")).Date, t.Number("credit") - t.Number("debit"))).ToList()
        Dim accrued As Double = 0
        Do
            Dim periodEnd = If(period = "DAILY", start, New Date(start.Year, start.Month, 1).AddMonths(1).AddDays(-1))
            If periodEnd >= Date.Today Then Exit Do
            Dim balances As New List(Of Double)
            For d = 0 To CInt((periodEnd - start).TotalDays)
                Dim day = start.AddDays(d)
                balances.Add(rows.Where(Function(t) t.Key <= day).Sum(Function(t) t.Value))
            Next
            Dim basis = Math.Round(If(method = "MINIMUM BALANCE", balances.Min(), balances.Average()) + accrued, 2)
            Dim amount = If(basis > 0 AndAlso basis >= p.Number("min_interest_earning_balance"), Math.Round(basis * rate / 100 * balances.Count / 365, 2), 0)
            If amount > 0 Then
                result.Add(New Row From {{"account_id", accountId}, {"ref_id", 0}, {"period_start", Db.DateText(start)}, {"transaction_date", Db.DateText(periodEnd)},
                                         {"interest_account_balance", basis}, {"annual_interest_rate", rate}, {"interest_amount", amount}, {"is_posted", "N"}})
                accrued += amount
            End If
            start = periodEnd.AddDays(1)
        Loop
        Return result
    End Function

    ''' <summary>POST {"account_id"}: credits all unposted interest (INT row) and keeps the periods as
    ''' posted; on a payout plan the interest is paid out in cash at once (a W row).</summary>
    Private Function PostInterest(req As ApiRequest) As List(Of Row)
        Dim account = OpenAccount(req.Body.V("account_id"))
        Dim p = ProductOf(account)
        Dim due = Interest(account.Int("account_id")).Where(Function(r) Not Db.Same(r.V("is_posted"), "Y")).ToList()
        Dim total = Math.Round(due.Sum(Function(r) r.Number("interest_amount")), 2)
        If total <= 0 Then Throw Api.Fail(409, "There is no unposted interest on the savings account # " & account.Text("account_id") & ".")
        Dim today = Db.TodayText()
        Dim main = NewRow(0, account, today, "INT", "INTEREST", req.UserId)
        main("credit") = total
        main("amount") = total
        Dim ref = main.Int("transaction_id")
        For Each r In due
            r("is_posted") = "Y"
            r("ref_id") = ref
            r("created_on") = Db.NowText()
            Db.Insert("savings_accounts_interests", "interest_id", r)
        Next
        Dim control = Ledger.Mapped(p, "SAVINGS CONTROL")
        Journal(account, today, "INTEREST SAVINGS ACCOUNT # " & account.Text("account_id"), ref, Ledger.Mapped(p, "INTEREST EXPENSE"), control, total)
        Dim result As New List(Of Row) From {Api.Shape(Transactions, main, req)}
        If Db.Same(account.V("auto_pay_off_interest"), "Y") Then
            Dim cash = Db.Find("payment_methods", "payment_method_name", "CASH")
            Dim payout = NewRow(ref, account, today, "W", "INTEREST PAYOUT", req.UserId)
            payout("payment_method_id") = If(cash Is Nothing, 0, cash.Int("payment_method_id"))
            payout("debit") = total
            payout("amount") = total
            Journal(account, today, "INTEREST PAYOUT SAVINGS ACCOUNT # " & account.Text("account_id"), ref, control, Ledger.CashAccount(), total)
            result.Add(Api.Shape(Transactions, payout, req))
        End If
        Return result
    End Function
End Module
