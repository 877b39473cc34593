' Sends one HTTP request to a JSON API and unpacks the reply into public fields that callers read
' afterwards: data, errors, paging meta, status code and raw text. While the call runs, the
' requesting form and the main form show a wait cursor, which Finally restores on every exit.
' Compressed replies are unwrapped according to Content-Encoding. HTTP error replies that carry an
' errors object, and connection failures, end in a thrown Exception whose message is the server's
' detail or the network error text.
Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Web.Script.Serialization

Public Class HttpRequest

    Public JsonData As Object
    Public RawData As String 'added along the way to parse errors on backend
    Public JsonError As Object
    Public BlnError As Boolean = False
    Public JsonRecordCount As Double 'added on September 22nd for pagination
    Public JsonPage As Double 'added on September 22nd for pagination
    Public JsonPerPage As Double 'added on September 22nd for pagination
    Public JsonTotalPages As Double 'added on September 22nd for pagination
    Public HttpStatusCode As Double 'Added September 25th for exception management
    Public JsonErrorMessage As String 'Added September 20th for exception management
    Public JsonErrorTitle As String  'Added September 20th for exception management
    Private RequestedURL As String
    Private ResponseURL As String

    Public Sub SendRequest(ByVal url As String, ByVal data As String, ByVal requestingform As Form, ByVal strhttpverb As String)
        Try

            RequestedURL = url
            requestingform.Cursor = Cursors.WaitCursor
            frmmain.Cursor = Cursors.WaitCursor
            Dim Request As HttpWebRequest = WebRequest.Create(url)
            ' Setting no proxy makes the request bypass the system proxy settings.
            Request.Proxy = Nothing

            ' These ServicePointManager settings are process-wide, so they apply to every other
            ' web request in the program too, and TLS 1.2 becomes the only protocol offered.
            ServicePointManager.DefaultConnectionLimit = 100
            ServicePointManager.Expect100Continue = True
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            ' Timeout is in milliseconds; a slower reply raises a WebException with a timeout
            ' status, which is handled below as a connection error.
            Request.Timeout = 10000 '10 seconds (Normal Connection)
            Request.Method = strhttpverb
            Request.Headers.Add("Authorization", "Basic " & AuthenticationCredentials)
            Request.Headers.Add(HttpRequestHeader.AcceptEncoding, "gzip,deflate")

            Request.UserAgent = "Mozilla/5.0 (Windows NT 6.1; Win64; x64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/60.0.3112.90 Safari/537.36"
            Request.KeepAlive = True

            Dim postData As String = data
            Dim bytedata() As Byte = Encoding.UTF8.GetBytes(postData)

            Dim requestStream As Stream
            If strhttpverb = "POST" Or strhttpverb = "PUT" Then
                Request.ContentType = "application/x-www-form-urlencoded"
                ' ContentLength is the UTF-8 byte count, not the character count: the body "a=é"
                ' has 3 characters but 4 bytes.
                Request.ContentLength = bytedata.Length
                requestStream = Request.GetRequestStream()
                requestStream.Write(bytedata, 0, bytedata.Length)
                requestStream.Close()
            Else
                Request.ContentType = "text/xml; charset=utf-8"
            End If

            Using Response As HttpWebResponse = Request.GetResponse()
                HttpStatusCode = Response.StatusCode
                Dim responseStream As Stream = Response.GetResponseStream()

                frmmain.lblgzip.Text = ""

                ' gzip is checked first, so it wins if the header names both encodings, and an
                ' unencoded reply is read directly.
                If (Response.ContentEncoding.ToLower().Contains("gzip")) Then
                    responseStream = New System.IO.Compression.GZipStream(responseStream, System.IO.Compression.CompressionMode.Decompress)
                    frmmain.lblgzip.Text = "Gzip Enabled"
                ElseIf (Response.ContentEncoding.ToLower().Contains("deflate")) Then
                    responseStream = New System.IO.Compression.DeflateStream(responseStream, System.IO.Compression.CompressionMode.Decompress)
                    frmmain.lblgzip.Text = "Deflate Enabled"
                End If

                Dim reader As StreamReader = New StreamReader(responseStream)
                Dim strresult As String = reader.ReadToEnd()
                RawData = strresult

                Dim serializer As JavaScriptSerializer = New JavaScriptSerializer
                serializer.MaxJsonLength = Int32.MaxValue

                Dim JSON As Object = serializer.Deserialize(Of Object)(strresult)

                If strresult <> "" Then
                    For Each record As KeyValuePair(Of String, Object) In JSON

                        With record
                            If (.Key = "data") Then
                                JsonData = JSON("data")
                            ElseIf .Key = "errors" Then
                                BlnError = True
                                JsonError = JSON("errors")
                            ElseIf (.Key = "meta") Then

                                ' All four meta keys must be present; a missing one raises a
                                ' KeyNotFoundException that is not caught by the WebException
                                ' handler and reaches the caller.
                                JsonPage = JSON("meta")("page")
                                JsonPerPage = JSON("meta")("per_page")
                                JsonRecordCount = JSON("meta")("count")
                                JsonTotalPages = JSON("meta")("total_pages")
                            End If
                        End With
                    Next
                End If

                reader.Close()
                Response.Close()
                responseStream.Close()
            End Using

            'reset cursor
            requestingform.Cursor = Cursors.Arrow
            frmmain.Cursor = Cursors.Arrow
        Catch ex As WebException

            requestingform.Cursor = Cursors.Arrow 'reset cursor
            frmmain.Cursor = Cursors.Arrow

            BlnError = True
            ' ProtocolError means the server answered with an error status, so its body is read
            ' for the API's errors object.
            If ex.Status = WebExceptionStatus.ProtocolError Then

                ' Zero remains the status when the body has no errors key; in that case no
                ' exception is thrown, and the caller sees only BlnError and RawData.
                HttpStatusCode = 0
                Using responseStream As Stream = ex.Response.GetResponseStream()
                    Dim reader As StreamReader = New StreamReader(responseStream)
                    Dim strresult As String = reader.ReadToEnd()
                    Dim serializer As JavaScriptSerializer = New JavaScriptSerializer
                    Dim JSON As Object = serializer.Deserialize(Of Object)(strresult)
                    RawData = strresult

                    For Each recorderror As KeyValuePair(Of String, Object) In JSON

                        With recorderror

                            If .Key = "errors" Then
                                JsonError = JSON("errors")
                                ' errors is read as a single object with code, detail and title,
                                ' and its code replaces the HTTP status.
                                HttpStatusCode = JsonError("code")
                                JsonErrorMessage = JsonError("detail")
                                JsonErrorTitle = JsonError("title") 'may be useful in the future

                                ' Throwing here ends the loop after the fields above are set, so
                                ' callers can still read the title and message after catching.
                                Throw New Exception(JsonError("detail"))

                            End If

                        End With
                    Next
                End Using

            Else

                requestingform.Cursor = Cursors.Arrow 'reset cursor
                frmmain.Cursor = Cursors.Arrow 'reset cursor
                ' Other statuses, such as timeouts or failed name lookups, have no reply body, so
                ' the exception text becomes the message.
                JsonErrorMessage = ex.Message
                JsonErrorTitle = "Connection Error"
                Throw New Exception(ex.Message)
            End If

        Finally
            requestingform.Cursor = Cursors.Arrow 'reset cursor
            frmmain.Cursor = Cursors.Arrow 'reset cursor
        End Try
    End Sub

    Public Function ValidateCert() As Boolean
        Return True
    End Function
End Class
