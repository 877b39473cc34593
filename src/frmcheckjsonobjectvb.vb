''' <summary>
''' Form with one button whose click handler is empty, so clicking does nothing.
''' </summary>
Public Class frmcheckjsonobjectvb

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub
End Class
