''' <summary>
''' Refresh button builds a ServerResources and calls ShowRecords, showing any exception in an error
''' box.
''' </summary>
Public Class ServerResourcesControl

    Private Sub btnrefresh_Click(sender As Object, e As EventArgs) Handles btnrefresh.Click
        Try
            ' A new instance is made on every click, so the form keeps no copy between refreshes.
            Dim objserverresource As New ServerResources
            objserverresource.ShowRecords()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
End Class
