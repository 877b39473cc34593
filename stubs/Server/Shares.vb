' Stand-in for the program's REST/JSON server (not in the source): the Shares area,
' i.e. shares accounts, share transactions and transfers, statuses, charges (shared/spec/loans-shares.md).
' An account's share count is computed from its shares_accounts_transactions rows (credit - debit,
' in shares; Shares.Balance). A purchase or redemption writes one P/R row and one C row per charge
' of that time (charge_amount in money); a transfer writes a T row on both accounts; all rows of one
' posting share a ref_id, the key a reversal (PUT /{ref_id}) is sent with.
Module Shares
    Public Accounts As ResourceDef
    Public Transactions As ResourceDef
    Public AccountCharges As ResourceDef

    Public Sub Register()
        Accounts = Api.Crud(New ResourceDef With {.Name = "shares_accounts", .IdField = "account_id", .Label = "shares account",
            .Verbs = "GET,POST",
            .SearchColumns = {"account_id", "first_name", "middle_name", "last_name", "business_name", "account_nickname", "product_name", "office_name"},
            .Defaults = New Row From {{"account_nickname", ""}},
            .BeforeSave = AddressOf CheckAccount,
            .AfterSave = AddressOf CopyProductCharges,
            .Compute = Sub(req, r)
                           r("account_balance") = Balance(r.Int("account_id"))
                           r("current_price") = Db.AsNumber(r.V("current_price"))
                       End Sub}.Join("client_id", "clients", "client_type_id", "first_name", "middle_name", "last_name", "business_name", "office_id", "profile_photo") _
            .Join("office_id", "offices", "office_name") _
            .Join("product_id", "shares_products", "product_name", "current_price", "currency_id") _
            .Join("currency_id", "currencies", "currency_code") _
            .Join("status_type_id", "status_types", "status_type_name"))

        Transactions = Api.Crud(New ResourceDef With {.Name = "shares_accounts_transactions", .IdField = "transaction_id", .Label = "transaction"} _
            .Join("payment_method_id", "payment_methods", "payment_method_name") _
            .Join("charge_id", "charges", "charge_name"))
        Api.Route("shares_accounts_transactions", AddressOf TransactionsRoute)

        ' The trades read time_of_charge=PURCHASE / REDEMPTION: only the active charges of that time.
        AccountCharges = Api.Crud(New ResourceDef With {.Name = "shares_accounts_charges", .IdField = "account_charge_id", .Label = "account charge",
            .NoUpdate = {"account_id", "charge_id"}, .DefaultSort = "transaction_date, account_charge_id",
            .BeforeSave = AddressOf CheckAccountCharge,
            .Compute = Sub(req, r) r("amount_or_rate") = Db.AsNumber(r.V("amount_or_rate"))}.Join("charge_id", "charges", "charge_name", "charge_type", "frequency", "time_of_charge", "calculation_method", "rate_basis", "currency_id", "gl_account_id") _
            .Join("currency_id", "currencies", "currency_code"))
        AccountCharges.Filters("time_of_charge") = Function(r, v) Db.Same(r.V("time_of_charge"), v) AndAlso Db.Same(r.V("is_active"), "Y")

        Api.Crud(New ResourceDef With {.Name = "shares_accounts_statuses", .IdField = "account_status_id", .Label = "status change",
            .Verbs = "GET,POST", .DefaultSort = "created_on, account_status_id",
            .BeforeSave = AddressOf CheckStatus,
            .AfterSave = Sub(req, rec, old) Api.GetStored(Accounts, rec.V("account_id"))("status_type_id") = rec.Int("status_type_id")
        }.Join("status_type_id", "status_types", "status_type_name"))
    End Sub

    ''' <summary>The number of shares an account holds.</summary>
    Public Function Balance(accountId As Integer) As Double
        Return Db.FindAll("shares_accounts_transactions", "account_id", accountId).Sum(Function(t) t.Number("credit") - t.Number("debit"))
    End Function

    ''' <summary>Shares a client holds in all its accounts of a product.</summary>
    Private Function Holding(clientId As Integer, productId As Integer) As Double
        Return Db.FindAll("shares_accounts", "client_id", clientId).Where(Function(a) a.Int("product_id") = productId).Sum(Function(a) Balance(a.Int("account_id")))
    End Function

    Private Function StatusId(name As String) As Integer
        Return Clients.StatusId("SHARES", name)
    End Function

    Private Sub CheckAccount(req As ApiRequest, rec As Row, old As Row)
        If old IsNot Nothing Then Return
        If Db.Find("shares_products", "product_id", rec.V("product_id")) Is Nothing Then Throw Api.Fail(400, "Please select a product.")
        If Db.Find("clients", "client_id", rec.V("client_id")) Is Nothing Then Throw Api.Fail(400, "The client # " & rec.Text("client_id") & " was not found.")
        rec("status_type_id") = StatusId("APPROVED")
    End Sub

    Private Sub CopyProductCharges(req As ApiRequest, rec As Row, old As Row)
        If old Is Nothing Then Products.CopyCharges("shares_products", "shares_accounts_charges", rec)
    End Sub

    Private Sub CheckAccountCharge(req As ApiRequest, rec As Row, old As Row)
        Dim amount As Double
        If Not Db.IsNumber(rec.V("amount_or_rate"), amount) OrElse amount <= 0 Then Throw Api.Fail(400, "Please enter the correct Amount/Rate.")
        rec("amount_or_rate") = amount
        If Db.AsDate(rec.V("transaction_date")) = Date.MinValue Then Throw Api.Fail(400, "Please select a date.")
        If Not Db.Same(rec.V("is_active"), "N") Then rec("is_active") = "Y"
        If old IsNot Nothing Then Return
        Api.GetStored(Accounts, rec.V("account_id"))
        Dim charge = Db.Find("charges", "charge_id", rec.V("charge_id"))
        If charge Is Nothing OrElse Not Db.Same(charge.V("applies_to"), "SHARES") Then Throw Api.Fail(400, "Please select a charge.")
    End Sub

    Private Sub CheckStatus(req As ApiRequest, rec As Row, old As Row)
        Api.GetStored(Accounts, rec.V("account_id"))
        Dim status = Db.Find("status_types", "status_type_id", rec.V("status_type_id"))
        If status Is Nothing OrElse Not Db.Same(status.V("applies_to"), "SHARES") Then Throw Api.Fail(400, "Please select the correct status.")
        If Db.IsBlank(rec.V("narration")) Then Throw Api.Fail(400, "Please enter the correct narration.")
        rec("created_by") = req.UserId
    End Sub

    Private Function TransactionsRoute(req As ApiRequest) As Object
        Select Case req.Verb
            Case "GET"
                If req.HasId Then Return Api.Data(Api.Shape(Transactions, Api.GetStored(Transactions, req.Id), req))
                Return Api.ListReply(req, Statement(req), Transactions)
            Case "POST"
                If Db.Same(req.Body.V("trans_type"), "T") Then Return Api.Data(Transfer(req))
                Return Api.Data(Trade(req))
            Case "PUT"
                Return Api.Data(Reverse(req))
        End Select
        Throw Api.Fail(405, "Share transactions can not be deleted; reverse them instead.")
    End Function

    ''' <summary>All rows in date order, each with the running share balance of its account.</summary>
    Private Function Statement(req As ApiRequest) As List(Of Row)
        Dim running As New Dictionary(Of Integer, Double)
        Dim result As New List(Of Row)
        For Each t In Db.Rows("shares_accounts_transactions").OrderBy(Function(r) r.Text("transaction_date")).ThenBy(Function(r) r.Int("transaction_id"))
            Dim r = Api.Shape(Transactions, t, req)
            Dim id = r.Int("account_id")
            running(id) = If(running.ContainsKey(id), running(id), 0) + r.Number("credit") - r.Number("debit")
            r("balance") = running(id)
            result.Add(r)
        Next
        Return result
    End Function

    ''' <summary>The shares account of a request, refused when closed.</summary>
    Private Function OpenAccount(id As Object) As Row
        Dim account = Api.GetStored(Accounts, id)
        If account.Int("status_type_id") = StatusId("CLOSED") Then Throw Api.Fail(409, "The shares account # " & account.Text("account_id") & " is closed.")
        Return account
    End Function

    Private Function Product(account As Row) As Row
        Dim p = Db.Find("shares_products", "product_id", account.V("product_id"))
        If p Is Nothing Then Throw Api.Fail(409, "The product of the shares account # " & account.Text("account_id") & " no longer exists.")
        Return p
    End Function

    Private Function SharesOf(req As ApiRequest) As Integer
        Dim n As Double
        If Not Db.IsNumber(req.Body.V("shares"), n) OrElse n <= 0 OrElse n <> Math.Floor(n) Then Throw Api.Fail(400, "Please enter the correct number of shares.")
        Return CInt(n)
    End Function

    Private Function DateOf(req As ApiRequest) As String
        Dim d = Db.AsDate(req.Body.V("transaction_date"))
        If d = Date.MinValue Then Throw Api.Fail(400, "Please select a date.")
        Return Db.DateText(d)
    End Function

    ''' <summary>Refuses a client's new holding of a product outside the product's per-client limits.</summary>
    Private Sub CheckLimits(p As Row, held As Double, newHeld As Double)
        Dim min = p.Number("min_shares_per_client"), max = p.Number("max_shares_per_client")
        If max > 0 AndAlso newHeld > max Then
            Throw Api.Fail(409, "Sorry, a client may hold at most " & max & " shares of " & p.Text("product_name") & "; the client holds " & held & ".")
        End If
        If newHeld > 0 AndAlso newHeld < min Then
            Throw Api.Fail(409, "Sorry, a client must hold at least " & min & " shares of " & p.Text("product_name") & "; the client holds " & held & ".")
        End If
    End Sub

    Private Function NewRow(ref As Integer, account As Row, dateText As String, transType As String, req As ApiRequest) As Row
        Dim r = Db.Insert("shares_accounts_transactions", "transaction_id", New Row From {
            {"account_id", account.Int("account_id")}, {"transaction_date", dateText}, {"trans_type", transType},
            {"payment_method_id", 0}, {"payment_ref_no", ""}, {"bank_id", 0}, {"narration", req.Body.Text("narration")},
            {"charge_id", 0}, {"charge_amount", 0}, {"credit", 0}, {"debit", 0}, {"transfer_account_id", 0},
            {"amount", 0}, {"is_reversed", "N"}, {"reversal_of", 0}, {"created_by", req.UserId}, {"created_on", Db.NowText()}})
        r("ref_id") = If(ref = 0, r("transaction_id"), ref)
        Return r
    End Function

    ''' <summary>Purchase (P) or redemption (R) at the product's current price, with the account's
    ''' active charges of that time; posts cash against the product's SHARES CONTROL account.</summary>
    Private Function Trade(req As ApiRequest) As List(Of Row)
        Dim transType = req.Body.Text("trans_type").ToUpperInvariant()
        If transType <> "P" AndAlso transType <> "R" Then Throw Api.Fail(400, "The transaction type must be P (purchase), R (redemption) or T (transfer).")
        Dim account = OpenAccount(req.Body.V("account_id"))
        Dim p = Product(account)
        Dim dateText = DateOf(req)
        Dim method = Db.Find("payment_methods", "payment_method_id", req.Body.V("payment_method_id"))
        If method Is Nothing Then Throw Api.Fail(400, "Please select a payment method.")
        If Db.Same(method.V("requires_payment_ref_no"), "Y") AndAlso req.Body.Text("payment_ref_no").Trim() = "" Then Throw Api.Fail(400, "Please enter " & method.Text("payment_ref_no_text"))
        If Db.Same(method.V("requires_bank"), "Y") AndAlso Db.Find("banks", "bank_id", req.Body.V("bank_id")) Is Nothing Then Throw Api.Fail(400, "Please select a bank.")
        Dim shares = SharesOf(req)
        Dim price = p.Number("current_price")
        If price <= 0 Then Throw Api.Fail(409, "The product " & p.Text("product_name") & " has no current price.")

        Dim held = Holding(account.Int("client_id"), account.Int("product_id"))
        If transType = "R" Then
            Dim inAccount = Balance(account.Int("account_id"))
            If shares > inAccount Then Throw Api.Fail(409, "Sorry, the account holds only " & inAccount & " shares; you can not redeem " & shares & ".")
            CheckLimits(p, held, held - shares)
        Else
            CheckLimits(p, held, held + shares)
        End If

        Dim value = Math.Round(shares * price, 2)
        Dim main = NewRow(0, account, dateText, transType, req)
        main("payment_method_id") = method.Int("payment_method_id")
        main("payment_ref_no") = req.Body.Text("payment_ref_no")
        main("bank_id") = req.Body.Int("bank_id")
        main(If(transType = "P", "credit", "debit")) = shares
        main("amount") = value
        Dim ref = main.Int("transaction_id")

        Dim client = Db.Find("clients", "client_id", account.V("client_id"))
        Dim office = If(client Is Nothing, 0, client.Int("office_id")), currency = p.Int("currency_id")
        Dim cash = Ledger.CashAccount(), control = Ledger.Mapped(p, "SHARES CONTROL")
        Dim what = If(transType = "P", "SHARES PURCHASE", "SHARES REDEMPTION") & " ACCOUNT # " & account.Text("account_id")
        If transType = "P" Then
            Ledger.Post(office, currency, dateText, what, "SHARES " & ref, cash, control, value)
        Else
            Ledger.Post(office, currency, dateText, what, "SHARES " & ref, control, cash, value)
        End If

        Dim result As New List(Of Row)
        Dim time = If(transType = "P", "PURCHASE", "REDEMPTION")
        For Each c In Db.FindAll("shares_accounts_charges", "account_id", account.V("account_id"))
            Dim charge = Db.Find("charges", "charge_id", c.V("charge_id"))
            If charge Is Nothing OrElse Not Db.Same(c.V("is_active"), "Y") OrElse Not Db.Same(charge.V("time_of_charge"), time) Then Continue For
            Dim amount = c.Number("amount_or_rate")
            If Not Db.Same(charge.V("calculation_method"), "FIXED AMOUNT") Then amount = amount / 100 * value
            amount = Math.Round(amount, 2)
            Dim row = NewRow(ref, account, dateText, "C", req)
            row("payment_method_id") = main("payment_method_id")
            row("charge_id") = charge.Int("charge_id")
            row("charge_amount") = amount
            Ledger.Post(office, currency, dateText, charge.Text("charge_name") & " " & what, "SHARES " & ref, cash, charge.Int("gl_account_id"), amount)
            result.Add(Api.Shape(Transactions, row, req))
        Next
        ' The receipt reads the last row: the purchase or redemption itself.
        result.Add(Api.Shape(Transactions, main, req))
        Return result
    End Function

    ''' <summary>Moves shares to another account of the same product (no money moves).</summary>
    Private Function Transfer(req As ApiRequest) As List(Of Row)
        Dim source = OpenAccount(req.Body.V("account_id"))
        Dim targetStored = Db.Find("shares_accounts", "account_id", req.Body.V("transfer_account_id"))
        If targetStored Is Nothing Then Throw Api.Fail(404, "The shares account # " & req.Body.Text("transfer_account_id") & " that you are transferring to was not found.")
        Dim target = OpenAccount(targetStored("account_id"))
        If target Is source Then Throw Api.Fail(400, "Please choose another account to transfer the shares to.")
        Dim p = Product(source)
        If target.Int("product_id") <> source.Int("product_id") Then
            Throw Api.Fail(409, "Shares can only be transferred to an account of the same product (" & p.Text("product_name") & ").")
        End If
        Dim dateText = DateOf(req)
        Dim shares = SharesOf(req)
        Dim inAccount = Balance(source.Int("account_id"))
        If shares > inAccount Then Throw Api.Fail(409, "Sorry, the account holds only " & inAccount & " shares; you can not transfer " & shares & ".")
        If source.Int("client_id") <> target.Int("client_id") Then
            Dim fromHeld = Holding(source.Int("client_id"), source.Int("product_id"))
            CheckLimits(p, fromHeld, fromHeld - shares)
            Dim toHeld = Holding(target.Int("client_id"), target.Int("product_id"))
            CheckLimits(p, toHeld, toHeld + shares)
        End If

        Dim out = NewRow(0, source, dateText, "T", req)
        out("debit") = shares
        out("transfer_account_id") = target.Int("account_id")
        Dim inRow = NewRow(out.Int("transaction_id"), target, dateText, "T", req)
        inRow("credit") = shares
        inRow("transfer_account_id") = source.Int("account_id")
        Return New List(Of Row) From {Api.Shape(Transactions, inRow, req), Api.Shape(Transactions, out, req)}
    End Function

    ''' <summary>PUT /{ref_id} {"account_id"}: writes the opposite of every row of the posting
    ''' (P→RP, R→RR, C→RC, T→T the other way) and the opposite journal entries.</summary>
    Private Function Reverse(req As ApiRequest) As List(Of Row)
        If Not req.HasId Then Throw Api.Fail(400, "No transaction was chosen to reverse.")
        Dim rows = Db.FindAll("shares_accounts_transactions", "ref_id", req.IdValue)
        If rows.Count = 0 Then Throw Api.Fail(404, "The transaction # " & req.Id & " was not found.")
        If req.Body.ContainsKey("account_id") AndAlso Not rows.Any(Function(r) Db.Same(r.V("account_id"), req.Body.V("account_id"))) Then
            Throw Api.Fail(404, "The transaction # " & req.Id & " is not on the shares account # " & req.Body.Text("account_id") & ".")
        End If
        If rows.Any(Function(r) r.Int("reversal_of") <> 0) Then Throw Api.Fail(409, "The transaction # " & req.Id & " is a reversal and can not be reversed.")
        If rows.Any(Function(r) Db.Same(r.V("is_reversed"), "Y")) Then Throw Api.Fail(409, "The transaction # " & req.Id & " was already reversed.")
        For Each g In rows.GroupBy(Function(r) r.Int("account_id"))
            Dim change = g.Sum(Function(r) r.Number("credit") - r.Number("debit"))
            Dim held = Balance(g.Key)
            If held - change < 0 Then Throw Api.Fail(409, "Sorry, the shares account # " & g.Key & " holds only " & held & " shares; the transaction can not be reversed.")
        Next

        Dim today = Db.TodayText()
        Dim result As New List(Of Row)
        Dim ref = 0
        For Each r In rows
            Dim account = Api.GetStored(Accounts, r.V("account_id"))
            Dim rev = NewRow(ref, account, today, r.Text("trans_type"), req)
            If ref = 0 Then ref = rev.Int("transaction_id")
            For Each k In {"payment_method_id", "payment_ref_no", "bank_id", "charge_id", "transfer_account_id", "amount"}
                rev(k) = r(k)
            Next
            Select Case r.Text("trans_type")
                Case "P" : rev("trans_type") = "RP"
                Case "R" : rev("trans_type") = "RR"
                Case "C" : rev("trans_type") = "RC"
            End Select
            rev("narration") = "REVERSAL OF # " & r.Text("transaction_id")
            rev("credit") = r("debit")
            rev("debit") = r("credit")
            rev("charge_amount") = -r.Number("charge_amount")
            rev("reversal_of") = r.Int("transaction_id")
            r("is_reversed") = "Y"
            result.Add(Api.Shape(Transactions, rev, req))
        Next

        For Each entry In Db.FindAll("journal_entries", "source", "SHARES " & req.Id)
            Dim items = CType(entry("journal_entries_items"), IEnumerable(Of Row)).ToList()
            Dim debit = items.First(Function(i) i.Number("debit") > 0), credit = items.First(Function(i) i.Number("credit") > 0)
            Ledger.Post(entry.Int("office_id"), entry.Int("currency_id"), today, "REVERSAL: " & entry.Text("description"), "SHARES " & ref,
                        credit.Int("gl_account_id"), debit.Int("gl_account_id"), debit.Number("debit"))
        Next
        Return result
    End Function
End Module
