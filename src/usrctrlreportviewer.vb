''' <summary>
''' The report area of the main window: a title and the viewer that every report is shown in.
''' </summary>
Public Class usrctrlreportviewer

End Class
