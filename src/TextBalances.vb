''' <summary>
''' Requests record 1 of the "text_balances" resource through JSONRequest, rethrowing any failure
''' with only its message.
''' </summary>
Public Class TextBalances

    Public Sub New()
    End Sub
    Sub getBalance()
        Try
            Dim o As New JSONRequest
            o.ResourcePath = "text_balances"
            o.GetRecord(1)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
