' Stand-in for the program's REST/JSON server (not in the source): the Clients area,
' i.e. clients, clients_charges, clients_transactions, clients_statuses, clients_to_businesses, next_of_kins (shared/spec/clients.md).
' A client owes its applied charges: each active client charge is one C debit in clients_transactions,
' a payment (P) is a credit, and a reversal (RC / RP) is the opposite row. Unpaid charges = debits - credits.
Module Clients
    Public ClientsDef As ResourceDef
    Public TransactionsDef As ResourceDef

    ''' <summary>client_type_id 1 is a person; any other type is a business (frmcreateclient's texts).</summary>
    Public Const Individual As Integer = 1

    ''' <summary>Registers this area's resources (called by Program.Main).</summary>
    Public Sub Register()
        ' The status changes only through clients_statuses; photo and signature are hex strings.
        ClientsDef = Api.Crud(New ResourceDef With {.Name = "clients", .IdField = "client_id", .Label = "client",
            .SearchColumns = {"client_id", "client_name", "first_name", "middle_name", "last_name", "business_name", "telephone", "national_id_no"},
            .NoUpdate = {"status_type_id"}, .DefaultSort = "client_id",
            .Defaults = New Row From {{"first_name", ""}, {"middle_name", ""}, {"last_name", ""}, {"business_name", ""},
                                      {"profile_photo", ""}, {"profile_signature", ""}},
            .Compute = AddressOf ComputeClient,
            .BeforeSave = AddressOf CheckClient,
            .BeforeDelete = AddressOf CheckClientDelete,
            .AfterDelete = Sub(req, rec)
                               Dim id = rec("client_id")
                               For Each t In {"next_of_kins", "clients_statuses", "clients_charges"}
                                   Db.Rows(t).RemoveAll(Function(r) Db.Same(r.V("client_id"), id))
                               Next
                               Db.Rows("clients_to_businesses").RemoveAll(Function(r) Db.Same(r.V("client_id"), id) OrElse Db.Same(r.V("parent_client_id"), id))
                           End Sub
        }.Join("office_id", "offices", "office_name") _
         .Join("classification_type_id", "client_classification_types", "classification_type_name") _
         .Join("country_id", "countries", "country_name") _
         .Join("status_type_id", "status_types", "status_type_name"))

        Api.Crud(New ResourceDef With {.Name = "clients_charges", .IdField = "client_charge_id", .Label = "client charge",
            .SearchColumns = {"charge_name", "charge_type"},
            .NoUpdate = {"client_id", "charge_id"},
            .Defaults = New Row From {{"is_active", "Y"}}, .DefaultSort = "-transaction_date, -client_charge_id",
            .BeforeSave = AddressOf CheckClientCharge,
            .AfterSave = AddressOf PostClientCharge,
            .AfterDelete = Sub(req, rec) ReverseChargeDebit(req, rec)
        }.Join("charge_id", "charges", "charge_name", "charge_type", "frequency", "time_of_charge", "calculation_method", "rate_basis", "currency_id") _
         .Join("currency_id", "currencies", "currency_symbol", "currency_code"))

        TransactionsDef = Api.Crud(New ResourceDef With {.Name = "clients_transactions", .IdField = "ref_id", .Label = "transaction",
            .Verbs = "GET", .DefaultSort = "transaction_date, ref_id",
            .Compute = Sub(req, r) r("balance") = BalanceAfter(r)
        }.Join("payment_method_id", "payment_methods", "payment_method_name") _
         .Join("bank_id", "banks", "bank_name"))
        Api.Route("clients_transactions", Function(req)
                                              If req.Verb = "POST" Then Return Pay(req)
                                              If req.Verb = "PUT" Then Return Api.Data(Api.Shape(TransactionsDef, Reverse(req), req))
                                              If req.Verb = "DELETE" Then Throw Api.Fail(405, "A transaction can not be deleted; reverse it instead.")
                                              Return Api.Generic(TransactionsDef, req)
                                          End Function)

        Api.Crud(New ResourceDef With {.Name = "clients_statuses", .IdField = "client_status_id", .Label = "status change",
            .Verbs = "GET,POST", .Required = {"client_id", "status_type_id", "narration"}, .DefaultSort = "-created_on, -client_status_id",
            .BeforeSave = AddressOf CheckStatusChange,
            .AfterSave = Sub(req, rec, old) FindClient(rec.V("client_id"))("status_type_id") = rec.Int("status_type_id")
        }.Join("status_type_id", "status_types", "status_type_name"))

        Api.Crud(New ResourceDef With {.Name = "clients_to_businesses", .IdField = "ref_id", .Label = "member",
            .Verbs = "GET,POST,DELETE", .Required = {"parent_client_id", "client_id"}, .DefaultSort = "ref_id",
            .BeforeSave = AddressOf CheckMember
        }.Join("client_id", "clients", "first_name", "middle_name", "last_name", "telephone"))

        Api.Crud(New ResourceDef With {.Name = "next_of_kins", .IdField = "next_of_kin_id", .Label = "next of kin",
            .SearchColumns = {"first_name", "middle_name", "last_name", "telephone", "national_id_no"},
            .Required = {"client_id", "first_name", "last_name"}, .NoUpdate = {"client_id"}, .DefaultSort = "next_of_kin_id",
            .BeforeSave = Sub(req, rec, old) FindClient(rec.V("client_id"))
        }.Join("relationship_type_id", "next_of_kin_relationship_types", "relationship_type_name") _
         .Join("country_id", "countries", "country_name"))
    End Sub

#Region "Clients"

    ''' <summary>The stored client, or a 400 naming the id.</summary>
    Public Function FindClient(id As Object) As Row
        Dim client = Db.Find("clients", "client_id", id)
        If client Is Nothing Then Throw Api.Fail(400, "The client # " & Db.AsText(id) & " does not exist.")
        Return client
    End Function

    ''' <summary>"first middle last" for a person, else the business name.</summary>
    Public Function ClientName(client As Row) As String
        If client.Int("client_type_id") <> Individual Then Return client.Text("business_name")
        Return String.Join(" ", {client.Text("first_name"), client.Text("middle_name"), client.Text("last_name")}.Where(Function(s) s.Trim() <> ""))
    End Function

    ''' <summary>The id of a status of a kind, by name (status_types), or 0.</summary>
    Public Function StatusId(appliesTo As String, name As String) As Integer
        Dim status = Db.Rows("status_types").FirstOrDefault(Function(s) Db.Same(s.V("applies_to"), appliesTo) AndAlso Db.Same(s.V("status_type_name"), name))
        Return If(status Is Nothing, 0, status.Int("status_type_id"))
    End Function

    Private Sub ComputeClient(req As ApiRequest, r As Row)
        r("client_type_name") = If(r.Int("client_type_id") = Individual, "INDIVIDUAL", "BUSINESS")
        r("client_name") = ClientName(r)
        r("account_balance") = UnpaidCharges(r.V("client_id"))
        ' One client (GET clients/{id}) also lists its accounts with their balances.
        If req.HasId AndAlso req.Resource.Equals("clients", StringComparison.OrdinalIgnoreCase) Then
            r("savings_accounts") = ClientAccounts("savings", r.V("client_id"), req)
            r("loans_accounts") = ClientAccounts("loans", r.V("client_id"), req)
            r("shares_accounts") = ClientAccounts("shares", r.V("client_id"), req)
        End If
    End Sub

    Private Sub CheckClient(req As ApiRequest, rec As Row, old As Row)
        If Db.Find("offices", "office_id", rec.V("office_id")) Is Nothing Then Throw Api.Fail(400, "Please select an office.")
        Dim clientType = rec.Int("client_type_id")
        If clientType <> 1 AndAlso clientType <> 2 Then Throw Api.Fail(400, "Please select a client type (INDIVIDUAL or BUSINESS).")
        rec("client_type_id") = clientType
        If Db.Find("client_classification_types", "classification_type_id", rec.V("classification_type_id")) Is Nothing Then Throw Api.Fail(400, "Please select a classification.")
        If clientType = Individual Then
            Api.Check(Not Db.IsBlank(rec.V("first_name")), "Please enter the first name.")
            Api.Check(Not Db.IsBlank(rec.V("last_name")), "Please enter the last name.")
            Api.Check(rec.Text("gender") = "M" OrElse rec.Text("gender") = "F", "Please select the gender (M or F).")
        Else
            Api.Check(Not Db.IsBlank(rec.V("business_name")), "Please enter the business name.")
        End If
        If Db.Find("countries", "country_id", rec.V("country_id")) Is Nothing Then Throw Api.Fail(400, "Please select a country.")
        ' The account header shows the date of birth of every client, so a business keeps its registration date here.
        If Db.IsBlank(rec.V("dob")) Then rec("dob") = Db.DateText(Db.AsDate(rec.V("created_on")))
        Api.Check(Db.AsDate(rec.V("dob")) > Date.MinValue, "Please enter a correct date of birth.")
        Api.Check(IsHex(rec.Text("profile_photo")), "The profile photo is not a valid image.")
        Api.Check(IsHex(rec.Text("profile_signature")), "The signature is not a valid image.")
        If old Is Nothing Then rec("status_type_id") = StatusId("CLIENTS", "ACTIVE")
    End Sub

    Private Function IsHex(s As String) As Boolean
        Return s.Length Mod 2 = 0 AndAlso s.All(Function(c) Uri.IsHexDigit(c))
    End Function

    Private Sub CheckClientDelete(req As ApiRequest, rec As Row)
        Dim id = rec("client_id")
        For Each kind In {"savings", "loans", "shares"}
            If Db.FindAll(kind & "_accounts", "client_id", id).Count > 0 Then
                Throw Api.Fail(409, "The client # " & Db.AsText(id) & " can not be deleted because it has " & kind & " accounts.")
            End If
        Next
        If Db.FindAll("clients_transactions", "client_id", id).Count > 0 Then
            Throw Api.Fail(409, "The client # " & Db.AsText(id) & " can not be deleted because it has charges or payments.")
        End If
    End Sub

    ''' <summary>
    ''' A client's savings, loans or shares accounts as the account list shows them. The fields come
    ''' from the area's own resource when it is registered (its balance), else from the stored rows.
    ''' </summary>
    Private Function ClientAccounts(kind As String, clientId As Object, req As ApiRequest) As List(Of Row)
        Dim table = kind & "_accounts"
        Dim def As ResourceDef = Nothing
        Api.Defs.TryGetValue(table, def)
        Dim result As New List(Of Row)
        For Each stored In Db.FindAll(table, "client_id", clientId).OrderBy(Function(a) a.Int("account_id"))
            Dim shaped = If(def Is Nothing, New Row(stored), Api.Shape(def, stored, req))
            Dim product = Db.Find(kind & "_products", "product_id", stored.V("product_id"))
            If product Is Nothing Then product = New Row
            Dim statusId = stored.V("status_type_id")
            Dim a As New Row From {
                {"account_id", stored("account_id")},
                {"created_on", Db.AsDate(stored.V("created_on")).ToString("dd/MMM/yyyy", CultureInfo.InvariantCulture)},
                {"product_name", If(shaped.V("product_name"), product.V("product_name"))},
                {"status_type_id", Db.AsInt(statusId)},
                {"status_type_name", If(shaped.V("status_type_name"), Db.AsText(If(Db.Find("status_types", "status_type_id", statusId), New Row).V("status_type_name")))},
                {"currency_code", If(shaped.V("currency_code"), Db.AsText(If(Db.Find("currencies", "currency_id", product.V("currency_id")), New Row).V("currency_code")))},
                {"account_balance", If(shaped.ContainsKey("account_balance"), Db.AsNumber(shaped("account_balance")), StoredBalance(kind, stored("account_id")))}}
            If kind = "shares" Then
                a("account_nickname") = Db.AsText(stored.V("account_nickname"))
                a("current_price") = Db.AsNumber(If(shaped.V("current_price"), product.V("current_price")))
            End If
            result.Add(a)
        Next
        Return result
    End Function

    ''' <summary>An account's balance from its stored transactions: savings and shares credit - debit, loans debit - credit.</summary>
    Private Function StoredBalance(kind As String, accountId As Object) As Double
        Dim rows = Db.FindAll(kind & "_accounts_transactions", "account_id", accountId)
        Dim balance = rows.Sum(Function(t) t.Number("credit") - t.Number("debit"))
        Return If(kind = "loans", -balance, balance)
    End Function

#End Region

#Region "Charges and payments"

    ''' <summary>A client's unpaid charges: debits - credits of clients_transactions.</summary>
    Public Function UnpaidCharges(clientId As Object) As Double
        Return Db.FindAll("clients_transactions", "client_id", clientId).Sum(Function(t) t.Number("debit") - t.Number("credit"))
    End Function

    ''' <summary>The client's unpaid charges after this row, in the list's order (date, then ref_id).</summary>
    Private Function BalanceAfter(row As Row) As Double
        Dim key = SortKey(row)
        Return Db.FindAll("clients_transactions", "client_id", row.V("client_id")) _
            .Where(Function(t) String.CompareOrdinal(SortKey(t), key) <= 0) _
            .Sum(Function(t) t.Number("debit") - t.Number("credit"))
    End Function

    Private Function SortKey(t As Row) As String
        Return t.Text("transaction_date") & "|" & t.Int("ref_id").ToString("D10")
    End Function

    ''' <summary>Stores a clients_transactions row; every row carries every field the list reads.</summary>
    Private Function AddTransaction(req As ApiRequest, clientId As Object, transDate As String, transType As String,
                                    debit As Double, credit As Double, source As Row) As Row
        Dim t As New Row From {
            {"client_id", Db.AsInt(clientId)}, {"transaction_date", transDate}, {"trans_type", transType},
            {"client_charge_id", 0}, {"charge_id", 0}, {"charge_name", ""},
            {"payment_method_id", 0}, {"payment_ref_no", ""}, {"bank_id", 0}, {"narration", ""},
            {"debit", debit}, {"credit", credit}, {"is_reversed", "N"}, {"reversal_of", 0},
            {"user_id", req.UserId}, {"created_on", Db.NowText()}}
        If source IsNot Nothing Then
            For Each f In {"client_charge_id", "charge_id", "charge_name", "payment_method_id", "payment_ref_no", "bank_id", "narration"}
                If source.ContainsKey(f) Then t(f) = If(source(f), "")
            Next
        End If
        Db.Insert("clients_transactions", "ref_id", t)
        t("transaction_id") = t("ref_id")
        Return t
    End Function

    ''' <summary>A date sent as "yyyy-MM-dd" with the time of posting, so rows of one day keep their order.</summary>
    Private Function PostingDate(v As Object) As String
        Dim d = Db.AsDate(v)
        If d = Date.MinValue Then Throw Api.Fail(400, "Please select a date.")
        Return Db.DateText(d) & " " & Date.Now.ToString("HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    Private Sub CheckClientCharge(req As ApiRequest, rec As Row, old As Row)
        FindClient(rec.V("client_id"))
        Dim charge = Db.Find("charges", "charge_id", rec.V("charge_id"))
        If charge Is Nothing OrElse Not Db.Same(charge.V("applies_to"), "CLIENTS") Then Throw Api.Fail(400, "Please select a charge.")
        If old Is Nothing AndAlso Not Db.Same(charge.V("is_active"), "Y") Then Throw Api.Fail(409, "The charge " & charge.Text("charge_name") & " is not active.")
        Api.Check(Db.AsNumber(rec.V("amount_or_rate")) > 0, "Please enter the correct Amount/Rate.")
        rec("amount_or_rate") = Db.AsNumber(rec.V("amount_or_rate"))
        Dim d = Db.AsDate(rec.V("transaction_date"))
        Api.Check(d > Date.MinValue, "Please select a date.")
        rec("transaction_date") = Db.DateText(d)
        rec("is_active") = If(Db.Same(rec.V("is_active"), "N"), "N", "Y")
    End Sub

    ''' <summary>
    ''' An active charge owes its amount (client charges are fixed amounts): a new one posts a C debit;
    ''' a change of amount, date or activity takes the unpaid debit back (RC) and, while active, posts the new one.
    ''' </summary>
    Private Sub PostClientCharge(req As ApiRequest, rec As Row, old As Row)
        If old IsNot Nothing Then
            If Db.Same(old.V("amount_or_rate"), rec.V("amount_or_rate")) AndAlso Db.Same(old.V("is_active"), rec.V("is_active")) _
               AndAlso Db.Same(old.V("transaction_date"), rec.V("transaction_date")) Then Return
            ReverseChargeDebit(req, rec)
        End If
        If rec.Text("is_active") <> "Y" Then Return
        Dim charge = Db.Find("charges", "charge_id", rec.V("charge_id"))
        AddTransaction(req, rec("client_id"), PostingDate(rec("transaction_date")), "C", rec.Number("amount_or_rate"), 0,
                       New Row From {{"client_charge_id", rec("client_charge_id")}, {"charge_id", rec("charge_id")}, {"charge_name", charge.Text("charge_name")}})
    End Sub

    ''' <summary>Takes back the debit of a client charge that is still standing (an RC row).</summary>
    Private Sub ReverseChargeDebit(req As ApiRequest, clientCharge As Row)
        Dim live = Db.FindAll("clients_transactions", "client_charge_id", clientCharge("client_charge_id")) _
                     .FirstOrDefault(Function(t) t.Text("trans_type") = "C" AndAlso t.Text("is_reversed") <> "Y")
        If live IsNot Nothing Then AddReversal(req, live)
    End Sub

    Private Function AddReversal(req As ApiRequest, original As Row) As Row
        original("is_reversed") = "Y"
        Dim r = AddTransaction(req, original("client_id"), Db.NowText(), "R" & original.Text("trans_type"),
                               original.Number("credit"), original.Number("debit"), original)
        r("reversal_of") = original("ref_id")
        If original.Text("trans_type") = "P" Then PostPayment(original, -1)
        Return r
    End Function

    ''' <summary>PUT clients_transactions/{ref_id} {"client_id"}: reverses a charge (RC) or a payment (RP) once.</summary>
    Private Function Reverse(req As ApiRequest) As Row
        Dim t = Api.GetStored(TransactionsDef, req.Id)
        If req.Body.ContainsKey("client_id") AndAlso Not Db.Same(req.Body("client_id"), t("client_id")) Then
            Throw Api.Fail(400, "The transaction # " & req.Id & " does not belong to client # " & req.Body.Text("client_id") & ".")
        End If
        If t.Text("trans_type").StartsWith("R") Then Throw Api.Fail(409, "The transaction # " & req.Id & " is itself a reversal and can not be reversed.")
        If t.Text("is_reversed") = "Y" Then Throw Api.Fail(409, "The transaction # " & req.Id & " has already been reversed.")
        ' A reversed charge is no longer owed: its client charge becomes inactive.
        If t.Text("trans_type") = "C" Then
            Dim clientCharge = Db.Find("clients_charges", "client_charge_id", t("client_charge_id"))
            If clientCharge IsNot Nothing Then clientCharge("is_active") = "N"
        End If
        Return AddReversal(req, t)
    End Function

    ''' <summary>POST clients_transactions (frmcreatetransaction, trans_type P): a payment of unpaid charges.</summary>
    Private Function Pay(req As ApiRequest) As Object
        Dim b = req.Body
        FindClient(b.V("client_id"))
        If b.Text("trans_type") <> "P" Then Throw Api.Fail(400, "Only payments (P) can be posted to a client; charges are applied from the charges list.")
        Dim method = Db.Find("payment_methods", "payment_method_id", b.V("payment_method_id"))
        If method Is Nothing Then Throw Api.Fail(400, "Please select a payment method.")
        If Db.Same(method.V("requires_payment_ref_no"), "Y") AndAlso Db.IsBlank(b.V("payment_ref_no")) Then Throw Api.Fail(400, "Please enter the " & method.Text("payment_ref_no_text") & ".")
        If Db.Same(method.V("requires_bank"), "Y") AndAlso Db.Find("banks", "bank_id", b.V("bank_id")) Is Nothing Then Throw Api.Fail(400, "Please select a bank.")
        Dim amount = b.Number("amount")
        Api.Check(amount > 0, "Please enter the correct amount.")
        Dim transDate = PostingDate(b.V("transaction_date"))
        If Db.AsDate(transDate).Date < Date.Today AndAlso Not Api.IsAllowed(req.User, 311) Then Throw Api.Fail(403, "You are not allowed to backdate transactions.")
        Dim unpaid = UnpaidCharges(b.V("client_id"))
        If unpaid <= 0 Then Throw Api.Fail(409, "The client # " & b.Text("client_id") & " has no unpaid charges to pay.")
        If amount > unpaid + 0.000001 Then Throw Api.Fail(409, "The amount " & amount.ToString("#,##0.00", CultureInfo.InvariantCulture) & " is more than the unpaid charges of " & unpaid.ToString("#,##0.00", CultureInfo.InvariantCulture) & ".")
        Dim t = AddTransaction(req, b("client_id"), transDate, "P", 0, amount, b)
        PostPayment(t, 1)
        ' The receipt reads the rows of the reply as an array.
        Return Api.Data(New List(Of Row) From {Api.Shape(TransactionsDef, t, req)})
    End Function

    ''' <summary>
    ''' Charges are income when paid: a payment posts cash against the GL account of the client's
    ''' oldest standing charge (sign -1 = its reversal, the opposite entry).
    ''' </summary>
    Private Sub PostPayment(payment As Row, sign As Integer)
        If Not payment.ContainsKey("gl_account_id") Then
            Dim oldest = Db.FindAll("clients_transactions", "client_id", payment("client_id")) _
                           .Where(Function(t) t.Text("trans_type") = "C" AndAlso t.Text("is_reversed") <> "Y") _
                           .OrderBy(Function(t) SortKey(t)).FirstOrDefault()
            Dim charge = If(oldest Is Nothing, Nothing, Db.Find("charges", "charge_id", oldest("charge_id")))
            payment("gl_account_id") = If(charge Is Nothing, 0, charge.Int("gl_account_id"))
            payment("currency_id") = If(charge Is Nothing, 0, charge.Int("currency_id"))
        End If
        Dim client = FindClient(payment("client_id"))
        Ledger.Post(client.Int("office_id"), payment.Int("currency_id"), If(sign > 0, payment.Text("transaction_date"), Db.NowText()),
                    If(sign > 0, "", "REVERSAL: ") & "CHARGES PAYMENT CLIENT # " & client.Text("client_id"), "CLIENTS " & payment.Text("ref_id"),
                    Ledger.CashAccount(), payment.Int("gl_account_id"), sign * payment.Number("credit"))
    End Sub

#End Region

#Region "Statuses and members"

    Private Sub CheckStatusChange(req As ApiRequest, rec As Row, old As Row)
        Dim client = FindClient(rec.V("client_id"))
        Dim status = Db.Find("status_types", "status_type_id", rec.V("status_type_id"))
        If status Is Nothing OrElse Not Db.Same(status.V("applies_to"), "CLIENTS") Then Throw Api.Fail(400, "Please select the correct status")
        If Db.Same(client.V("status_type_id"), status("status_type_id")) Then
            Throw Api.Fail(409, "The client # " & client.Text("client_id") & " is already " & status.Text("status_type_name") & ".")
        End If
        rec("old_status_type_id") = client.Int("status_type_id")
    End Sub

    ''' <summary>Members are people; only a business has them, and each person once.</summary>
    Private Sub CheckMember(req As ApiRequest, rec As Row, old As Row)
        Dim parent = FindClient(rec.V("parent_client_id"))
        Dim member = FindClient(rec.V("client_id"))
        If parent.Int("client_type_id") = Individual Then Throw Api.Fail(400, "Only a business client can have members.")
        If member.Int("client_type_id") <> Individual Then Throw Api.Fail(400, "The client # " & member.Text("client_id") & " is a business; only individual clients can be members.")
        If Db.FindAll("clients_to_businesses", "parent_client_id", parent("client_id")).Any(Function(m) Db.Same(m.V("client_id"), member("client_id"))) Then
            Throw Api.Fail(409, "The client # " & member.Text("client_id") & " is already a member of " & ClientName(parent) & ".")
        End If
        Dim d = Db.AsDate(rec.V("created_on"))
        rec("created_on") = If(d = Date.MinValue, Db.NowText(), Db.DateText(d))
    End Sub

#End Region

End Module
