' Stand-in for the program's REST/JSON server (not in the source): the Accounting area,
' i.e. GL accounts, journal entries, expenses, bills, vendors, M-Pesa and SMS (shared/spec/accounting-expenses-extensions.md).
Module Accounting
    Public GlAccounts As ResourceDef
    Public Journal As ResourceDef
    Public Vendors As ResourceDef
    Public Expenses As ResourceDef
    Public Payments As ResourceDef
    Public Messages As ResourceDef
    Public Const VoucherType As Integer = 1
    Public Const BillType As Integer = 4

    ''' <summary>Registers this area's resources (called by Program.Main).</summary>
    Public Sub Register()
        ' Chart of accounts. parent_account_id 0 = top level; a parent is a HEADER account of the same type.
        GlAccounts = Api.Crud(New ResourceDef With {.Name = "gl_accounts", .IdField = "gl_account_id", .Label = "account",
            .SearchColumns = {"gl_account_name", "gl_account_type_name", "usage_type"},
            .Required = {"gl_account_name", "gl_account_type_id", "usage_type"}, .Unique = {"gl_account_name"},
            .Defaults = New Row From {{"parent_account_id", 0}, {"allow_manual_entry", "N"}, {"sort_order", 0}, {"is_active", "Y"}},
            .DefaultSort = "sort_order, gl_account_id",
            .BeforeSave = AddressOf CheckGlAccount,
            .BeforeDelete = AddressOf CheckGlAccountUnused}.Join("gl_account_type_id", "gl_account_types", "gl_account_type_name"))

        ' Journal entries hold their lines in journal_entries_items; the list has one row per line.
        Journal = New ResourceDef With {.Name = "journal_entries", .IdField = "journal_entry_id", .Label = "journal entry",
            .SearchColumns = {"journal_entry_id", "gl_account_name", "description", "office_name"},
            .Required = {"office_id", "currency_id", "transaction_date"},
            .DefaultSort = "-transaction_date, -journal_entry_id",
            .BeforeSave = AddressOf CheckJournal,
            .BeforeDelete = Sub(req, rec) CheckManual(rec, "deleted"),
            .Compute = Sub(req, r) r("journal_entries_items") = Items(r).Select(AddressOf JournalLine).ToList()} _
            .Join("office_id", "offices", "office_name").Join("currency_id", "currencies", "currency_code")
        Api.Defs(Journal.Name) = Journal
        Api.Route("journal_entries", AddressOf JournalEntries)

        Vendors = Api.Crud(New ResourceDef With {.Name = "vendors", .IdField = "vendor_id", .Label = "vendor",
            .SearchColumns = {"vendor_name", "address_line_1", "city", "telephone", "email_address", "vendor_type_name"},
            .Required = {"vendor_name", "vendor_type_id"}, .Unique = {"vendor_name"}, .InUseCheck = True, .DefaultSort = "vendor_name",
            .BeforeSave = AddressOf CheckVendor} _
            .Join("vendor_type_id", "vendor_types", "vendor_type_name").Join("country_id", "countries", "country_name"))

        ' Payment vouchers (type 1, paid at once) and bills (type 4, paid later through expenses_payments).
        Expenses = Api.Crud(New ResourceDef With {.Name = "expenses", .IdField = "expense_id", .Label = "expense",
            .SearchColumns = {"expense_id", "reference_no", "vendor_name", "expense_type_name"},
            .Required = {"vendor_id", "expense_type_id"}, .NoUpdate = {"expense_type_id"},
            .DefaultSort = "-transaction_date, -expense_id",
            .BeforeSave = AddressOf CheckExpense, .AfterSave = AddressOf SaveExpense,
            .BeforeDelete = Sub(req, rec)
                                If rec.Int("expense_type_id") = BillType AndAlso Paid(rec.Int("expense_id")) > 0 Then
                                    Throw Api.Fail(409, "The bill can not be deleted due to payments applied to it.")
                                End If
                            End Sub,
            .AfterDelete = Sub(req, rec)
                               Db.Rows("expenses_payments").RemoveAll(Function(p) p.Int("voucher_id") = rec.Int("expense_id"))
                               Unpost("EXPENSE " & rec.Text("expense_id"))
                           End Sub,
            .Compute = AddressOf ExpenseFields}.Join("vendor_id", "vendors", "vendor_name", "vendor_type_id"))

        ' Payments to vendors; payments_to_expenses allocates one to bills. A voucher's own payment
        ' (voucher_id) is kept in the same table.
        Payments = Api.Crud(New ResourceDef With {.Name = "expenses_payments", .IdField = "payment_id", .Label = "payment",
            .Verbs = "GET,POST", .SearchColumns = {"payment_id", "payment_ref_no", "payment_method_name", "bank_name"},
            .Required = {"vendor_id", "transaction_date", "payment_method_id"}, .DefaultSort = "-transaction_date, -payment_id",
            .BeforeSave = AddressOf CheckBillPayment,
            .AfterSave = Sub(req, rec, old) Ledger.Post(UserOffice(req), BaseCurrency(), rec.Text("transaction_date"), "Bill payment # " & rec.Text("payment_id"),
                                                      "BILL PAYMENT " & rec.Text("payment_id"), AccountOf("ACCOUNTS PAYABLE"), PaymentAccount(rec), rec.Number("amount")),
            .Compute = Sub(req, r) r("ref_id") = r("payment_id")} _
            .Join("payment_method_id", "payment_methods", "payment_method_name").Join("bank_id", "banks", "bank_name").Join("vendor_id", "vendors", "vendor_name"))

        ' M-Pesa payments come from the gateway's confirmations (seed rows here); read-only.
        Api.Crud(New ResourceDef With {.Name = "mpesa_transactions", .IdField = "payment_id", .Label = "M-Pesa payment", .Verbs = "GET",
            .SearchColumns = {"trans_id", "first_name", "middle_name", "last_name", "account_no", "msisdn"},
            .DefaultSort = "-transaction_date, -payment_id"})

        ' Queued SMS; the gateway that sends them (and sets is_processed) is not part of this stand-in.
        Messages = New ResourceDef With {.Name = "text_messages", .IdField = "text_message_id", .Label = "message", .Verbs = "GET",
            .SearchColumns = {"phone", "message"}, .DefaultSort = "-time, -text_message_id"}
        Api.Defs(Messages.Name) = Messages
        Api.Route("text_messages", Function(req) If(req.Verb = "POST", QueueMessages(req), Api.Generic(Messages, req)))
        Api.Route("text_balances", AddressOf TextBalance)
    End Sub

    ' ---------- GL accounts ----------

    Private Sub CheckGlAccount(req As ApiRequest, rec As Row, old As Row)
        Dim type = Db.Find("gl_account_types", "gl_account_type_id", rec.V("gl_account_type_id"))
        If type Is Nothing Then Throw Api.Fail(400, "Please select the account type.")
        rec("gl_account_type_id") = type.Int("gl_account_type_id")
        rec("usage_type") = rec.Text("usage_type").ToUpperInvariant()
        If rec.Text("usage_type") <> "HEADER" AndAlso rec.Text("usage_type") <> "DETAIL" Then Throw Api.Fail(400, "Please select the usage type (HEADER or DETAIL).")
        rec("parent_account_id") = rec.Int("parent_account_id")
        If rec.Int("parent_account_id") <> 0 Then
            Dim parent = Db.Find("gl_accounts", "gl_account_id", rec.V("parent_account_id"))
            If parent Is Nothing OrElse parent.Text("usage_type") <> "HEADER" OrElse parent.Int("gl_account_type_id") <> rec.Int("gl_account_type_id") Then
                Throw Api.Fail(400, "The parent account must be a header account of the same type.")
            End If
            If old IsNot Nothing AndAlso parent.Int("gl_account_id") = old.Int("gl_account_id") Then Throw Api.Fail(400, "An account can not be its own parent.")
        End If
        rec("sort_order") = rec.Int("sort_order")
        If old IsNot Nothing AndAlso old.Int("gl_account_type_id") <> rec.Int("gl_account_type_id") AndAlso JournalLines().Any(Function(l) l.Int("gl_account_id") = old.Int("gl_account_id")) Then
            Throw Api.Fail(409, "The type of an account that has journal entries can not be changed.")
        End If
        If old IsNot Nothing AndAlso rec.Text("usage_type") = "DETAIL" AndAlso Db.FindAll("gl_accounts", "parent_account_id", old.V("gl_account_id")).Count > 0 Then
            Throw Api.Fail(409, "The account has sub-accounts, so it must stay a header account.")
        End If
    End Sub

    Private Sub CheckGlAccountUnused(req As ApiRequest, rec As Row)
        Dim id = rec.Int("gl_account_id")
        Dim usedBy As String = ""
        If JournalLines().Any(Function(l) l.Int("gl_account_id") = id) Then
            usedBy = "journal entries"
        ElseIf Db.FindAll("gl_accounts", "parent_account_id", id).Count > 0 Then
            usedBy = "sub-accounts"
        ElseIf Db.FindAll("charges", "gl_account_id", id).Count > 0 Then
            usedBy = "charges"
        ElseIf Db.Rows("expenses").Any(Function(e) Items(e, "expenses_items").Any(Function(i) i.Int("gl_account_id") = id)) Then
            usedBy = "expenses"
        Else
            For Each t In {"savings_products", "loans_products", "shares_products"}
                For Each p In Db.Rows(t)
                    For Each m In Items(p, "accounting_mappings")
                        If m.Int("gl_account_id") = id Then usedBy = "products"
                    Next
                Next
            Next
        End If
        If usedBy <> "" Then Throw Api.Fail(409, "The account # " & id & " can not be deleted because it is used by " & usedBy & ".")
    End Sub

    ' ---------- Journal entries ----------

    Private Function JournalEntries(req As ApiRequest) As Object
        If req.Verb = "GET" AndAlso Not req.HasId Then
            ' One list row per journal line, carrying its entry's fields.
            Dim rows As New List(Of Row)
            For Each e In Db.Rows("journal_entries")
                Dim shaped = Api.Shape(Journal, e, req)
                For Each line As Row In CType(shaped("journal_entries_items"), IEnumerable)
                    Dim r As New Row(shaped)
                    r.Remove("journal_entries_items")
                    For Each kv In line
                        r(kv.Key) = kv.Value
                    Next
                    rows.Add(r)
                Next
            Next
            Return Api.ListReply(req, rows, Journal)
        End If
        Return Api.Generic(Journal, req)
    End Function

    ''' <summary>A stored line with its account name.</summary>
    Private Function JournalLine(line As Row) As Row
        Dim r As New Row(line)
        Dim acc = Db.Find("gl_accounts", "gl_account_id", r.V("gl_account_id"))
        r("gl_account_name") = If(acc Is Nothing, "", acc.Text("gl_account_name"))
        r("description") = r.Text("description")
        r("debit") = r.Number("debit")
        r("credit") = r.Number("credit")
        Return r
    End Function

    ''' <summary>The lines of every journal entry.</summary>
    Public Function JournalLines() As IEnumerable(Of Row)
        Return Db.Rows("journal_entries").SelectMany(Function(e) Items(e))
    End Function

    ''' <summary>A record's array field as rows (journal_entries_items by default).</summary>
    Public Function Items(rec As Row, Optional field As String = "journal_entries_items") As List(Of Row)
        Dim result As New List(Of Row)
        Dim list = TryCast(rec.V(field), IEnumerable)
        If list Is Nothing OrElse TypeOf list Is String Then Return result
        For Each item In list
            Dim d = TryCast(item, IDictionary(Of String, Object))
            If d IsNot Nothing Then result.Add(If(TypeOf d Is Row, CType(d, Row), New Row(d)))
        Next
        Return result
    End Function

    ''' <summary>Entries posted by a transaction (source set) change only through that transaction.</summary>
    Private Sub CheckManual(rec As Row, action As String)
        If Not Db.IsBlank(rec.V("source")) Then
            Throw Api.Fail(409, "The journal entry # " & rec.Text("journal_entry_id") & " was posted by " & rec.Text("source") & " and can not be " & action & " here.")
        End If
    End Sub

    ''' <summary>Checks a manual entry and stores its lines as debit/credit (the client sends trans_type D/C + amount).</summary>
    Private Sub CheckJournal(req As ApiRequest, rec As Row, old As Row)
        If old IsNot Nothing Then CheckManual(old, "changed")
        Api.Check(Db.Find("offices", "office_id", rec.V("office_id")) IsNot Nothing, "Please select an office.")
        Api.Check(Db.Find("currencies", "currency_id", rec.V("currency_id")) IsNot Nothing, "Please select a currency.")
        Api.Check(Db.AsDate(rec.V("transaction_date")) <> Date.MinValue, "Please enter the correct transaction date.")
        rec("office_id") = rec.Int("office_id")
        rec("currency_id") = rec.Int("currency_id")
        rec("transaction_date") = Db.DateText(Db.AsDate(rec.V("transaction_date")))
        If Not rec.ContainsKey("source") Then rec("source") = ""
        If rec.V("description") Is Nothing Then rec("description") = ""
        Dim lines As New List(Of Row)
        Dim n = 0
        For Each item In Items(rec)
            n += 1
            Dim debit = item.Number("debit"), credit = item.Number("credit")
            Select Case item.Text("trans_type").ToUpperInvariant()
                Case "D" : debit = item.Number("amount") : credit = 0
                Case "C" : credit = item.Number("amount") : debit = 0
            End Select
            Dim accountId = item.Int("gl_account_id")
            If accountId = 0 AndAlso debit = 0 AndAlso credit = 0 Then Continue For
            Api.Check(debit >= 0 AndAlso credit >= 0, "The amount on line " & n & " can not be negative.")
            Api.Check(debit = 0 OrElse credit = 0, "Line " & n & " can not hold both a debit and a credit.")
            Dim acc = Db.Find("gl_accounts", "gl_account_id", accountId)
            Api.Check(acc IsNot Nothing, "Please select a GL account for line " & n & ".")
            Api.Check(acc.Text("usage_type") = "DETAIL", "The account " & acc.Text("gl_account_name") & " on line " & n & " is a header account; please use a detail account.")
            Api.Check(acc.Text("allow_manual_entry") = "Y", "The account " & acc.Text("gl_account_name") & " on line " & n & " does not allow manual entries.")
            Api.Check(debit + credit > 0, "Please enter a debit or a credit for line " & n & ".")
            lines.Add(New Row From {{"gl_account_id", accountId}, {"description", item.Text("description")}, {"debit", debit}, {"credit", credit}})
        Next
        Api.Check(lines.Count >= 2, "A journal entry needs at least two lines with amounts.")
        Dim debits = Math.Round(lines.Sum(Function(l) l.Number("debit")), 2)
        Dim credits = Math.Round(lines.Sum(Function(l) l.Number("credit")), 2)
        If debits <> credits Then
            Throw Api.Fail(400, "The journal entry is not balanced: the debits (" & debits.ToString("#,##0.00", CultureInfo.InvariantCulture) &
                           ") must equal the credits (" & credits.ToString("#,##0.00", CultureInfo.InvariantCulture) & ").")
        End If
        rec("journal_entries_items") = lines
    End Sub

    ' ---------- Vendors ----------

    Private Sub CheckVendor(req As ApiRequest, rec As Row, old As Row)
        Api.Check(Db.Find("vendor_types", "vendor_type_id", rec.V("vendor_type_id")) IsNot Nothing, "Please select the correct vendor type.")
        rec("vendor_type_id") = rec.Int("vendor_type_id")
        If Not Db.IsBlank(rec.V("country_id")) Then
            Api.Check(Db.Find("countries", "country_id", rec.V("country_id")) IsNot Nothing, "Please select the correct country.")
            rec("country_id") = rec.Int("country_id")
        End If
        For Each f In {"address_line_1", "address_line_2", "state", "city", "zip", "telephone", "email_address"}
            rec(f) = rec.Text(f)
        Next
    End Sub

    ' ---------- Expenses ----------

    ''' <summary>Total paid on an expense: the allocations of every payment to it.</summary>
    Public Function Paid(expenseId As Integer) As Double
        Return Math.Round(Allocations(expenseId).Sum(Function(a) a.Item2), 2)
    End Function

    ''' <summary>The payments allocated to an expense with the amount each put on it.</summary>
    Private Function Allocations(expenseId As Integer) As List(Of Tuple(Of Row, Double))
        Dim result As New List(Of Tuple(Of Row, Double))
        For Each p In Db.Rows("expenses_payments")
            Dim amount = Items(p, "payments_to_expenses").Where(Function(a) a.Int("expense_id") = expenseId).Sum(Function(a) a.Number("amount"))
            If amount <> 0 Then result.Add(Tuple.Create(p, amount))
        Next
        Return result
    End Function

    Private Sub ExpenseFields(req As ApiRequest, r As Row)
        r("expense_type_name") = If(r.Int("expense_type_id") = BillType, "Bill", "Payment Voucher")
        r("payments") = Paid(r.Int("expense_id"))
        r("balance") = Math.Round(r.Number("grand_total_amount") - r.Number("payments"), 2)
        Dim list As New List(Of Row)
        For Each a In Allocations(r.Int("expense_id"))
            Dim p = Api.Shape(Payments, a.Item1, req)
            p.Remove("payments_to_expenses")
            p("amount") = a.Item2
            list.Add(p)
        Next
        r("expenses_payments") = list
    End Sub

    Private Sub CheckExpense(req As ApiRequest, rec As Row, old As Row)
        Dim typeId = rec.Int("expense_type_id")
        Api.Check(typeId = VoucherType OrElse typeId = BillType, "Only payment vouchers and bills can be recorded.")
        rec("expense_type_id") = typeId
        If old IsNot Nothing AndAlso typeId = BillType AndAlso Paid(old.Int("expense_id")) > 0 Then
            Throw Api.Fail(409, "The bill can not be edited due to payments applied to it.")
        End If
        Api.Check(Db.Find("vendors", "vendor_id", rec.V("vendor_id")) IsNot Nothing, "Please select a vendor.")
        rec("vendor_id") = rec.Int("vendor_id")
        Api.Check(Db.AsDate(rec.V("transaction_date")) <> Date.MinValue, "Please select the correct transaction date.")
        rec("transaction_date") = Db.DateText(Db.AsDate(rec.V("transaction_date")))
        If Db.IsBlank(rec.V("due_date")) Then rec("due_date") = rec("transaction_date")
        Api.Check(Db.AsDate(rec.V("due_date")) <> Date.MinValue, "Please select the correct due date.")
        rec("due_date") = Db.DateText(Db.AsDate(rec.V("due_date")))
        Api.Check(Not Db.IsBlank(rec.V("reference_no")), "Please enter the reference no. (e.g. invoice no., receipt no. or delivery no.).")
        Api.Check(rec.Number("shipping_amount") >= 0, "Please enter the correct shipping amount.")
        Api.Check(rec.Number("discount_amount") >= 0, "Please enter the correct discount amount.")
        rec("shipping_amount") = rec.Number("shipping_amount")
        rec("discount_amount") = rec.Number("discount_amount")

        Dim lines As New List(Of Row)
        Dim n = 0
        For Each item In Items(rec, "expenses_items")
            n += 1
            Dim acc = Db.Find("gl_accounts", "gl_account_id", item.V("gl_account_id"))
            Api.Check(acc IsNot Nothing, "Please select a general ledger account for row " & n & ".")
            Api.Check(acc.Text("usage_type") = "DETAIL" AndAlso acc.Int("gl_account_type_id") <> 5,
                      "The account " & acc.Text("gl_account_name") & " on row " & n & " can not take an expense.")
            Api.Check(Not Db.IsBlank(item.V("description")), "Please enter a description for row " & n & ".")
            Api.Check(item.Number("quantity") > 0, "Please enter a quantity for row " & n & ".")
            Api.Check(item.Number("unit_price") > 0, "Please enter the unit price for row " & n & ".")
            lines.Add(New Row From {{"gl_account_id", acc.Int("gl_account_id")}, {"description", item.Text("description")},
                      {"quantity", item.Number("quantity")}, {"unit_price", item.Number("unit_price")},
                      {"amount", Math.Round(item.Number("quantity") * item.Number("unit_price"), 2)}})
        Next
        Api.Check(lines.Count > 0, "Please enter some items in the list.")
        rec("expenses_items") = lines
        rec("sub_total_amount") = Math.Round(lines.Sum(Function(l) l.Number("amount")), 2)
        rec("grand_total_amount") = Math.Round(rec.Number("sub_total_amount") + rec.Number("shipping_amount") - rec.Number("discount_amount"), 2)
        Api.Check(rec.Number("grand_total_amount") > 0, "Grand total should be greater than zero.")

        ' A voucher is paid at once with the method sent; a bill's placeholder payment (method 0) is not a payment.
        Dim pay = Items(rec, "payments").FirstOrDefault()
        rec.Remove("payments")
        If typeId = VoucherType Then
            Api.Check(pay IsNot Nothing, "Please select a payment method.")
            Dim payment = New Row From {{"payment_method_id", pay.V("payment_method_id")}, {"payment_ref_no", pay.Text("payment_ref_no")}, {"bank_id", pay.V("bank_id")}}
            CheckPaymentMethod(payment)
            rec("voucher_payment") = payment
        End If
        rec("office_id") = If(old Is Nothing, UserOffice(req), old.Int("office_id"))
        rec("currency_id") = BaseCurrency()
    End Sub

    ''' <summary>Checks a payment's method, reference and bank as the method requires.</summary>
    Private Sub CheckPaymentMethod(payment As Row)
        Dim method = Db.Find("payment_methods", "payment_method_id", payment.V("payment_method_id"))
        Api.Check(method IsNot Nothing, "Please select a payment method.")
        payment("payment_method_id") = method.Int("payment_method_id")
        payment("payment_ref_no") = payment.Text("payment_ref_no").Trim()
        If method.Text("requires_payment_ref_no") = "Y" Then
            Api.Check(payment.Text("payment_ref_no") <> "", "Please enter the reference no. of the payment.")
        End If
        If method.Text("requires_bank") = "Y" Then
            Api.Check(Db.Find("banks", "bank_id", payment.V("bank_id")) IsNot Nothing, "Please select a bank.")
            payment("bank_id") = payment.Int("bank_id")
        Else
            payment("bank_id") = 0
        End If
    End Sub

    ''' <summary>Stores a voucher's payment and posts the expense: its items debited, the cash/bank
    ''' account (voucher) or accounts payable (bill) credited.</summary>
    Private Sub SaveExpense(req As ApiRequest, rec As Row, old As Row)
        Dim id = rec.Int("expense_id")
        Db.Rows("expenses_payments").RemoveAll(Function(p) p.Int("voucher_id") = id)
        Dim credit = AccountOf("ACCOUNTS PAYABLE")
        If rec.ContainsKey("voucher_payment") Then
            Dim p As New Row(CType(rec("voucher_payment"), Row))
            rec.Remove("voucher_payment")
            p("vendor_id") = rec("vendor_id")
            p("transaction_date") = rec("transaction_date")
            p("amount") = rec("grand_total_amount")
            p("voucher_id") = id
            p("created_on") = Db.NowText()
            p("payments_to_expenses") = New List(Of Row) From {New Row From {{"expense_id", id}, {"amount", rec("grand_total_amount")}}}
            Db.Insert("expenses_payments", "payment_id", p)
            credit = PaymentAccount(p)
        End If
        Unpost("EXPENSE " & id)
        If credit = 0 Then Return
        Dim description = If(rec.Int("expense_type_id") = BillType, "Bill # ", "Payment voucher # ") & id & " " & rec.Text("reference_no")
        Dim lines As New List(Of Row)
        For Each item In Items(rec, "expenses_items")
            lines.Add(New Row From {{"gl_account_id", item.Int("gl_account_id")}, {"description", item.Text("description")}, {"debit", item.Number("amount")}, {"credit", 0}})
        Next
        ' Shipping less discount goes with the first item.
        lines(0)("debit") = Math.Round(lines(0).Number("debit") + rec.Number("shipping_amount") - rec.Number("discount_amount"), 2)
        lines.Add(New Row From {{"gl_account_id", credit}, {"description", description}, {"debit", 0}, {"credit", rec.Number("grand_total_amount")}})
        Db.Insert("journal_entries", "journal_entry_id", New Row From {
            {"office_id", rec.Int("office_id")}, {"currency_id", rec.Int("currency_id")}, {"transaction_date", rec.Text("transaction_date")},
            {"description", description}, {"source", "EXPENSE " & id}, {"created_on", Db.NowText()}, {"journal_entries_items", lines}})
    End Sub

    ''' <summary>Removes the journal entries a record posted.</summary>
    Private Sub Unpost(source As String)
        Db.Rows("journal_entries").RemoveAll(Function(e) Db.Same(e.V("source"), source))
    End Sub

    ''' <summary>Pays bills of one vendor: each allocation at most the bill's open balance, the amount their sum.</summary>
    Private Sub CheckBillPayment(req As ApiRequest, rec As Row, old As Row)
        Api.Check(Db.Find("vendors", "vendor_id", rec.V("vendor_id")) IsNot Nothing, "Please select a vendor.")
        rec("vendor_id") = rec.Int("vendor_id")
        Api.Check(Db.AsDate(rec.V("transaction_date")) <> Date.MinValue, "Please select a date.")
        rec("transaction_date") = Db.DateText(Db.AsDate(rec.V("transaction_date")))
        CheckPaymentMethod(rec)
        Dim lines As New List(Of Row)
        For Each a In Items(rec, "payments_to_expenses")
            If a.Number("amount") = 0 Then Continue For
            Dim bill = Db.Find("expenses", "expense_id", a.V("expense_id"))
            Api.Check(bill IsNot Nothing AndAlso bill.Int("expense_type_id") = BillType AndAlso bill.Int("vendor_id") = rec.Int("vendor_id"),
                      "The bill # " & a.Text("expense_id") & " is not a bill of this vendor.")
            Dim open = Math.Round(bill.Number("grand_total_amount") - Paid(bill.Int("expense_id")), 2)
            Api.Check(a.Number("amount") > 0, "The amount paid on bill # " & a.Text("expense_id") & " must be greater than zero.")
            Api.Check(Math.Round(a.Number("amount"), 2) <= open, "The amount paid on bill # " & a.Text("expense_id") & " exceeds its open balance of " & open.ToString("#,##0.00", CultureInfo.InvariantCulture) & ".")
            lines.Add(New Row From {{"expense_id", bill.Int("expense_id")}, {"amount", Math.Round(a.Number("amount"), 2)}})
        Next
        Api.Check(lines.Count > 0, "Please pay at least one bill.")
        Dim total = Math.Round(lines.Sum(Function(l) l.Number("amount")), 2)
        If Not Db.IsBlank(rec.V("amount")) Then Api.Check(Math.Round(rec.Number("amount"), 2) = total, "The payment amount must equal the amounts paid on the bills.")
        rec("amount") = total
        rec("payments_to_expenses") = lines
    End Sub

    ''' <summary>The cash or bank account a payment is made from (by its method).</summary>
    Private Function PaymentAccount(payment As Row) As Integer
        Dim method = Db.Find("payment_methods", "payment_method_id", payment.V("payment_method_id"))
        If method IsNot Nothing AndAlso method.Text("requires_bank") = "Y" Then Return AccountOf("BANK ACCOUNT")
        Return Ledger.CashAccount()
    End Function

    Private Function AccountOf(name As String) As Integer
        Dim acc = Db.Find("gl_accounts", "gl_account_name", name)
        Return If(acc Is Nothing, 0, acc.Int("gl_account_id"))
    End Function

    ''' <summary>The signed-in user's office (head office when none).</summary>
    Private Function UserOffice(req As ApiRequest) As Integer
        Return If(req.User Is Nothing OrElse req.User.Int("office_id") = 0, 1, req.User.Int("office_id"))
    End Function

    ''' <summary>The society's own currency: the lowest currency id (KES in the seed).</summary>
    Private Function BaseCurrency() As Integer
        Return Db.Rows("currencies").Select(Function(c) c.Int("currency_id")).DefaultIfEmpty(1).Min()
    End Function

    ' ---------- SMS ----------

    ''' <summary>Queues one message per recipient: {phone, message} or {classification_type_id (0 = all clients), message}.</summary>
    Private Function QueueMessages(req As ApiRequest) As Object
        Dim message = req.Body.Text("message")
        Api.Check(message.Trim() <> "", "Please enter the correct message.")
        Api.Check(message.Length <= 255, "The message can not be longer than 255 characters.")
        Dim recipients As New List(Of Row)
        If req.Body.ContainsKey("phone") Then
            Api.Check(req.Body.Text("phone").Trim() <> "", "Please enter the correct phone.")
            recipients.Add(New Row From {{"phone", req.Body.Text("phone").Trim()}, {"client_id", req.Body.Int("client_id")}})
        Else
            Dim classId = req.Body.Int("classification_type_id")
            Api.Check(classId = 0 OrElse Db.Find("client_classification_types", "classification_type_id", classId) IsNot Nothing, "Please select the correct classification.")
            For Each c In Db.Rows("clients")
                If c.Text("telephone").Trim() = "" Then Continue For
                If classId <> 0 AndAlso c.Int("classification_type_id") <> classId Then Continue For
                recipients.Add(New Row From {{"phone", c.Text("telephone").Trim()}, {"client_id", c.Int("client_id")}})
            Next
            Api.Check(recipients.Count > 0, "No client of this classification has a phone number.")
        End If
        Dim balance = SmsBalance()
        If recipients.Count > balance Then Throw Api.Fail(409, "The SMS balance (" & balance & ") is not enough for " & recipients.Count & " messages.")
        Dim time = Db.NowText()
        For Each r In recipients
            r("message") = message
            r("time") = time
            r("is_processed") = "N"
            r("created_on") = time
            Db.Insert("text_messages", "text_message_id", r)
        Next
        Return Api.Data(New Row From {{"total_recipients", recipients.Count}, {"message", message}})
    End Function

    ''' <summary>The seed's SMS credit less the messages queued and not yet sent.</summary>
    Private Function SmsBalance() As Integer
        Dim credit = Db.Rows("text_balances").Select(Function(b) b.Int("sms_credit")).DefaultIfEmpty(0).First()
        Return credit - Db.Rows("text_messages").Where(Function(m) m.Text("is_processed") <> "Y").Count()
    End Function

    Private Function TextBalance(req As ApiRequest) As Object
        If req.Verb <> "GET" Then Throw Api.Fail(405, "The SMS balance can only be read.")
        Dim row = Db.Find("text_balances", "text_balance_id", If(req.HasId, req.Id, "1"))
        If row Is Nothing Then Throw Api.Fail(404, "The SMS balance # " & req.Id & " was not found.")
        Dim r As New Row(row)
        r("sms_balance") = SmsBalance()
        Return Api.Data(r)
    End Function

End Module
