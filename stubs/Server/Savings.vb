' Stand-in for the program's REST/JSON server (not in the source): the Savings area,
' i.e. savings accounts and their transactions, transfers, notes, standing instructions, interest, statuses, charges (shared/spec/savings.md).
Module Savings

    ''' <summary>Registers this area's resources (called by Program.Main).</summary>
    Public Sub Register()
    End Sub

End Module
