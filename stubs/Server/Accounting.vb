' Stand-in for the program's REST/JSON server (not in the source): the Accounting area,
' i.e. GL accounts, journal entries, expenses, bills, vendors, M-Pesa and SMS (shared/spec/accounting-expenses-extensions.md).
Module Accounting

    ''' <summary>Registers this area's resources (called by Program.Main).</summary>
    Public Sub Register()
    End Sub

End Module
