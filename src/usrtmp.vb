''' <summary>
''' Defines two methods with paint-event signatures; both have empty bodies and draw nothing.
''' </summary>
Public Class usrtmp
    Private Sub tblfilter_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub Panel7_Paint(sender As Object, e As PaintEventArgs)

    End Sub
End Class
