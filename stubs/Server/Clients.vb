' Stand-in for the program's REST/JSON server (not in the source): the Clients area,
' i.e. clients, clients_charges, clients_transactions, clients_statuses, clients_to_businesses, next_of_kins (shared/spec/clients.md).
Module Clients

    ''' <summary>Registers this area's resources (called by Program.Main).</summary>
    Public Sub Register()
    End Sub

End Module
