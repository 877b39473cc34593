''' <summary>
''' The home screen of the main window, shown by the Home button.
''' </summary>
Public Class usrctrldashboard

End Class
