' Stand-in for the program's REST/JSON server (not in the source): the Loans area,
' i.e. loan accounts, schedules, disbursals, repayments, statuses, charges (shared/spec/loans-shares.md).
Module Loans

    ''' <summary>Registers this area's resources (called by Program.Main).</summary>
    Public Sub Register()
    End Sub

End Module
