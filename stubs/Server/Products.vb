' Stand-in for the program's REST/JSON server (not in the source): the Products area,
' i.e. charges, savings_products, loans_products, shares_products (shared/spec/admin-settings.md, loans-shares.md).
Module Products

    ''' <summary>Registers this area's resources (called by Program.Main).</summary>
    Public Sub Register()
        ' Charge definitions. The charge editor reads grace_period, the account charge editors grace_period_days.
        Api.Crud(New ResourceDef With {.Name = "charges", .IdField = "charge_id", .Label = "charge",
            .SearchColumns = {"charge_name", "charge_type", "applies_to", "frequency", "time_of_charge", "calculation_method"},
            .Required = {"charge_name", "applies_to", "charge_type"}, .Unique = {"charge_name"},
            .NoUpdate = {"applies_to", "charge_type"}, .InUseCheck = True, .DefaultSort = "charge_name",
            .Defaults = New Row From {{"is_active", "Y"}, {"grace_period", 0}, {"min_charge", 0}, {"max_charge", 0}},
            .Compute = Sub(req, r) r("grace_period_days") = r.Int("grace_period"),
            .BeforeSave = AddressOf CheckCharge,
            .BeforeDelete = Sub(req, rec)
                                For Each t In {"savings_products", "loans_products", "shares_products"}
                                    If Db.Rows(t).Any(Function(p) Db.IdList(p.V("charges")).Contains(rec.Int("charge_id"))) Then
                                        Throw Api.Fail(409, "The charge # " & rec.Int("charge_id") & " can not be deleted because products still use it.")
                                    End If
                                Next
                            End Sub} _
            .Join("currency_id", "currencies", "currency_code", "currency_name") _
            .Join("gl_account_id", "gl_accounts", "gl_account_name"))

        Product("savings_products", "SAVINGS", "savings_accounts", {"SAVINGS CONTROL", "INTEREST EXPENSE"},
                {"dormancy_period", "max_amount_per_withdrawal", "min_operating_balance", "annual_interest_rate", "min_interest_earning_balance"},
                Nothing)
        Product("loans_products", "LOANS", "loans_accounts", {"LOAN PORTFOLIO", "INTEREST INCOME"},
                {"grace_period", "default_principal", "min_principal", "max_principal", "default_annual_interest_rate",
                 "min_annual_interest_rate", "max_annual_interest_rate", "default_repayments", "min_repayments", "max_repayments"},
                {"principal", "annual_interest_rate", "repayments"})
        Product("shares_products", "SHARES", "shares_accounts", {"SHARES CONTROL"},
                {"dormancy_period", "face_value", "current_price", "min_shares_per_client", "max_shares_per_client"},
                {"shares_per_client"})
    End Sub

    ''' <summary>
    ''' A product resource: numbers stored as numbers, the charges of its kind as a list of ids, the
    ''' accounting_mappings as {mapping_name, gl_account_id} rows (one per mapping name), ranges checked
    ''' (min_X &lt;= [default_X &lt;=] max_X), and no delete while accounts use it.
    ''' </summary>
    Private Sub Product(name As String, appliesTo As String, accountsTable As String, mappings As String(),
                        numbers As String(), ranges As String())
        Api.Crud(New ResourceDef With {.Name = name, .IdField = "product_id", .Label = "product",
            .SearchColumns = {"product_name", "product_description", "currency_code"},
            .Required = {"product_name"}, .Unique = {"product_name"}, .DefaultSort = "product_name",
            .Defaults = New Row From {{"charges", New List(Of Integer)}, {"accounting_mappings", New List(Of Row)}},
            .BeforeSave = Sub(req, rec, old)
                              If Db.Find("currencies", "currency_id", rec.V("currency_id")) Is Nothing Then Throw Api.Fail(400, "Please select the correct currency.")
                              For Each f In numbers
                                  Dim d As Double
                                  If Not rec.ContainsKey(f) Then Continue For
                                  If Not Db.IsNumber(rec.V(f), d) OrElse d < 0 Then Throw Api.Fail(400, "Please enter the correct " & f.Replace("_", " ") & ".")
                                  rec(f) = d
                              Next
                              For Each f In If(ranges, {})
                                  Dim low = rec.Number("min_" & f), high = rec.Number("max_" & f)
                                  If low > high Then Throw Api.Fail(400, "The minimum " & f.Replace("_", " ") & " can not be more than the maximum.")
                                  If rec.ContainsKey("default_" & f) AndAlso (rec.Number("default_" & f) < low OrElse rec.Number("default_" & f) > high) Then
                                      Throw Api.Fail(400, "The default " & f.Replace("_", " ") & " must lie between the minimum and the maximum.")
                                  End If
                              Next
                              CheckCharges(rec, appliesTo)
                              CheckMappings(rec, mappings)
                          End Sub,
            .BeforeDelete = Sub(req, rec)
                                If Db.FindAll(accountsTable, "product_id", rec("product_id")).Count > 0 Then
                                    Throw Api.Fail(409, "The product # " & rec.Int("product_id") & " can not be deleted because accounts use it.")
                                End If
                            End Sub}.Join("currency_id", "currencies", "currency_code", "currency_name", "currency_symbol"))
    End Sub

    Private Sub CheckCharge(req As ApiRequest, rec As Row, old As Row)
        If Not {"CLIENTS", "SAVINGS", "LOANS", "SHARES"}.Contains(rec.Text("applies_to")) Then Throw Api.Fail(400, "Please select the correct Category for the charge.")
        If Not {"FEE", "PENALTY"}.Contains(rec.Text("charge_type")) Then Throw Api.Fail(400, "Please select the correct Charge Type.")
        For Each f In {"grace_period", "min_charge", "max_charge", "amount_or_rate"}
            Dim d As Double
            If Not Db.IsNumber(rec.V(f), d) OrElse d < 0 Then Throw Api.Fail(400, "Please enter the correct " & f.Replace("_", " ") & " of the charge.")
            rec(f) = d
        Next
        rec("grace_period") = CInt(rec("grace_period"))
        If rec.Number("max_charge") > 0 AndAlso rec.Number("min_charge") > rec.Number("max_charge") Then
            Throw Api.Fail(400, "The minimum charge can not be more than the maximum charge.")
        End If
        If Db.Find("gl_accounts", "gl_account_id", rec.V("gl_account_id")) Is Nothing Then Throw Api.Fail(400, "Please select an account.")
        If rec.Text("calculation_method") = "FIXED AMOUNT" Then rec("rate_basis") = "N/A"
    End Sub

    ''' <summary>The product's charges: existing charges that apply to its kind, stored as ids.</summary>
    Private Sub CheckCharges(rec As Row, appliesTo As String)
        Dim ids = Db.IdList(rec.V("charges")).Distinct().ToList()
        For Each id In ids
            Dim charge = Db.Find("charges", "charge_id", id)
            If charge Is Nothing Then Throw Api.Fail(400, "The charge # " & id & " does not exist.")
            If Not Db.Same(charge.V("applies_to"), appliesTo) Then
                Throw Api.Fail(400, "The charge " & charge.Text("charge_name") & " does not apply to " & appliesTo.ToLowerInvariant() & " products.")
            End If
        Next
        rec("charges") = ids
    End Sub

    ''' <summary>One GL account for each mapping name of the product, stored as {mapping_name, gl_account_id, gl_account_name}.</summary>
    Private Sub CheckMappings(rec As Row, names As String())
        Dim sent As New List(Of Row)
        If TypeOf rec.V("accounting_mappings") Is IEnumerable Then
            For Each m In CType(rec.V("accounting_mappings"), IEnumerable)
                If TypeOf m Is IDictionary(Of String, Object) Then sent.Add(New Row(CType(m, IDictionary(Of String, Object))))
            Next
        End If
        Dim result As New List(Of Row)
        For Each n In names
            Dim map = sent.FirstOrDefault(Function(m) Db.Same(m.V("mapping_name"), n))
            Dim account = If(map Is Nothing, Nothing, Db.Find("gl_accounts", "gl_account_id", map.V("gl_account_id")))
            If account Is Nothing Then Throw Api.Fail(400, "Please select the " & n.ToLowerInvariant() & " general ledger account.")
            If Not Db.Same(account.V("usage_type"), "DETAIL") Then Throw Api.Fail(400, "You can not use a header account for " & n.ToLowerInvariant() & ".")
            result.Add(New Row From {{"mapping_name", n}, {"gl_account_id", account.Int("gl_account_id")}, {"gl_account_name", account.Text("gl_account_name")}})
        Next
        rec("accounting_mappings") = result
    End Sub

    ''' <summary>A new account gets the charges its product lists (nothing is taken yet).</summary>
    Public Sub CopyCharges(productTable As String, accountChargesTable As String, account As Row)
        Dim product = Db.Find(productTable, "product_id", account.V("product_id"))
        For Each chargeId In Db.IdList(product.V("charges"))
            Dim charge = Db.Find("charges", "charge_id", chargeId)
            If charge Is Nothing Then Continue For
            Db.Insert(accountChargesTable, "account_charge_id", New Row From {
                {"account_id", account("account_id")}, {"charge_id", chargeId}, {"transaction_date", Db.DateText(Db.AsDate(account.V("created_on")))},
                {"amount_or_rate", Db.AsNumber(charge.V("amount_or_rate"))}, {"is_active", "Y"}, {"created_on", Db.NowText()}})
        Next
    End Sub

End Module
