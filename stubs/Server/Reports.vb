' Stand-in for the program's REST/JSON server (not in the source): the Reports area,
' i.e. the report data sets (shared/spec/reports.md).
Module Reports

    ''' <summary>Registers this area's resources (called by Program.Main).</summary>
    Public Sub Register()
    End Sub

End Module
