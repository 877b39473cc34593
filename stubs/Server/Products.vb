' Stand-in for the program's REST/JSON server (not in the source): the Products area,
' i.e. charges, savings_products, loans_products, shares_products (shared/spec/admin-settings.md, loans-shares.md).
Module Products

    ''' <summary>Registers this area's resources (called by Program.Main).</summary>
    Public Sub Register()
    End Sub

End Module
