''' <summary>
''' Holds page settings that SetPage replaces with a new A4 setup in portrait or landscape, with
''' paper size (827 by 1169) and margins in hundredths of an inch.
''' </summary>
Public Class PageSettings
    Public Settings As New Printing.PageSettings
    Public Sub New()

    End Sub

    Sub SetPage(LandscapeMode As Boolean)
        Dim ps As New Printing.PageSettings

        If LandscapeMode Then
            ps.Landscape = True
        Else
            ps.Landscape = False
        End If

        ps.PaperSize = New Printing.PaperSize("A4", 827, 1169)
        ps.PaperSize.RawKind = Printing.PaperKind.A4
        ps.Margins.Left = 30
        ps.Margins.Right = 5
        ps.Margins.Top = 39
        ps.Margins.Bottom = 39
        Settings = ps
    End Sub


End Class
