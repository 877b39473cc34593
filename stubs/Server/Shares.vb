' Stand-in for the program's REST/JSON server (not in the source): the Shares area,
' i.e. shares accounts, share transactions and transfers, statuses, charges (shared/spec/loans-shares.md).
Module Shares

    ''' <summary>Registers this area's resources (called by Program.Main).</summary>
    Public Sub Register()
    End Sub

End Module
