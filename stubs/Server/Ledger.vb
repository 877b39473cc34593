' Stand-in for the program's REST/JSON server (not in the source): the journal postings that account
' transactions and expenses make. An entry is a journal_entries row holding its lines in
' journal_entries_items (gl_account_id, description, debit, credit), the same shape the journal
' screens create; source names what posted it ("SAVINGS 12" = savings transaction ref 12).
Module Ledger

    ''' <summary>The counter account of money paid in or out (seed gl_accounts name).</summary>
    Public Const CashAccountName As String = "CASH AT HAND"

    ''' <summary>The GL account a product maps under a mapping name (e.g. "SAVINGS CONTROL"), or 0.</summary>
    Public Function Mapped(product As Row, mappingName As String) As Integer
        Dim maps = TryCast(product.V("accounting_mappings"), IEnumerable)
        If maps Is Nothing Then Return 0
        For Each m In maps
            Dim map As New Row(CType(m, IDictionary(Of String, Object)))
            If Db.Same(map.V("mapping_name"), mappingName) Then Return map.Int("gl_account_id")
        Next
        Return 0
    End Function

    ''' <summary>The id of the cash account, or 0 when the chart has none.</summary>
    Public Function CashAccount() As Integer
        Dim cash = Db.Find("gl_accounts", "gl_account_name", CashAccountName)
        Return If(cash Is Nothing, 0, cash.Int("gl_account_id"))
    End Function

    ''' <summary>
    ''' Posts amount from one account to another (debit debitAccount, credit creditAccount) as one
    ''' balanced entry. Nothing is posted when an account is 0 or the amount is 0; a negative amount
    ''' swaps the sides. Returns the journal_entry_id, or 0.
    ''' </summary>
    Public Function Post(officeId As Integer, currencyId As Integer, transactionDate As String, description As String,
                         source As String, debitAccount As Integer, creditAccount As Integer, amount As Double) As Integer
        If debitAccount = 0 OrElse creditAccount = 0 OrElse amount = 0 Then Return 0
        If amount < 0 Then Return Post(officeId, currencyId, transactionDate, description, source, creditAccount, debitAccount, -amount)
        Dim items As New List(Of Row) From {
            New Row From {{"gl_account_id", debitAccount}, {"description", description}, {"debit", amount}, {"credit", 0}},
            New Row From {{"gl_account_id", creditAccount}, {"description", description}, {"debit", 0}, {"credit", amount}}}
        Dim entry = Db.Insert("journal_entries", "journal_entry_id", New Row From {
            {"office_id", officeId}, {"currency_id", currencyId}, {"transaction_date", transactionDate},
            {"description", description}, {"source", source}, {"created_on", Db.NowText()}, {"journal_entries_items", items}})
        Return entry.Int("journal_entry_id")
    End Function
End Module
