' URL-encodes text, showing any error in a message box and returning an empty string.
Imports System.Web
Module mdlurlencode
    Public Function urlencode(ByRef Text As String) As String
        Try
            Return HttpUtility.UrlEncode(Text)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Error")
            Return ""
        End Try
    End Function

End Module
