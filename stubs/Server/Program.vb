' Stand-in for the program's REST/JSON server, which is not in the source and can't be had.
' A console program: `mono Server.exe PORT [seed.json]` listens on http://127.0.0.1:PORT/ only and
' keeps its records in memory, starting from seed.json (beside the exe unless a path is given).
' Transport contract: shared/spec/clients.md section 0 (JSON bodies whatever the Content-Type,
' Basic user:password at sign-in then Basic token, {"data"}/{"meta"} replies, {"errors"} failures).
Imports System.Net

Module Program

    Sub Main(args As String())
        If args.Length < 1 Then
            Console.WriteLine("Usage: mono Server.exe PORT [seed.json]")
            Environment.Exit(2)
        End If
        Dim port = CInt(args(0))
        Dim seed = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.json"))
        Db.LoadSeed(seed)

        Settings.Register()
        Clients.Register()
        Products.Register()
        Savings.Register()
        Loans.Register()
        Shares.Register()
        Accounting.Register()
        Reports.Register()

        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Server listening on http://127.0.0.1:" & port & "/ (seed " & seed & ")")
        ' One request at a time: the tables need no locking.
        Do
            Dim ctx = listener.GetContext()
            Try
                Serve(ctx)
            Catch ex As Exception
                Console.WriteLine("  reply failed: " & ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Serve(ctx As HttpListenerContext)
        Dim status = 200
        Dim reply As Object
        Dim req As New ApiRequest
        Try
            req = ParseRequest(ctx.Request)
            If req.Resource = "" OrElse Not Api.Routes.ContainsKey(req.Resource) Then
                Throw Api.Fail(404, "The resource '" & req.Resource & "' does not exist on this server.")
            End If
            If Not Api.PublicRoutes.Contains(req.Resource) Then req.User = SignedInUser(req.Credentials)
            reply = Api.Routes(req.Resource)(req)
        Catch e As ApiError
            status = e.Status
            reply = Api.ErrorReply(e)
        Catch ex As Exception
            status = 500
            reply = Api.ErrorReply(New ApiError(500, "The server could not complete the request: " & ex.Message))
            Console.WriteLine(ex.ToString())
        End Try

        Dim bytes = Encoding.UTF8.GetBytes(Api.Json.Serialize(reply))
        With ctx.Response
            .StatusCode = status
            .ContentType = "application/json; charset=utf-8"
            .ContentLength64 = bytes.Length
            .OutputStream.Write(bytes, 0, bytes.Length)
            .OutputStream.Close()
        End With
        Console.WriteLine(req.Verb & " " & ctx.Request.RawUrl & " -> " & status)
    End Sub

    ''' <summary>Verb, /resource[/id], query and JSON body of an HTTP request.</summary>
    Private Function ParseRequest(r As HttpListenerRequest) As ApiRequest
        Dim req As New ApiRequest With {.Verb = r.HttpMethod.ToUpperInvariant()}
        Dim raw = r.RawUrl
        Dim q = raw.IndexOf("?"c)
        Dim pathPart = If(q < 0, raw, raw.Substring(0, q))
        If q >= 0 Then req.Query = ApiRequest.ParseQuery(raw.Substring(q + 1))
        ' Empty segments are skipped, so a ServerUrl ending in "/" still works.
        Dim segments = pathPart.Split("/"c).Where(Function(s) s <> "").Select(Function(s) Uri.UnescapeDataString(s)).ToList()
        If segments.Count > 0 Then req.Resource = segments(0)
        If segments.Count > 1 Then req.Id = segments(1)

        Dim auth = If(r.Headers("Authorization"), "")
        If auth.StartsWith("Basic ", StringComparison.OrdinalIgnoreCase) Then
            Try
                req.Credentials = Encoding.UTF8.GetString(Convert.FromBase64String(auth.Substring(6).Trim()))
            Catch ex As FormatException
                req.Credentials = ""
            End Try
        End If

        If r.HasEntityBody Then
            Dim text As String
            Using reader As New StreamReader(r.InputStream, Encoding.UTF8)
                text = reader.ReadToEnd()
            End Using
            If text.Trim() <> "" Then
                Dim parsed As Object
                Try
                    parsed = Api.Json.DeserializeObject(text)
                Catch ex As Exception
                    Throw Api.Fail(400, "The data sent to the server is not valid JSON.")
                End Try
                If TypeOf parsed Is Dictionary(Of String, Object) Then
                    req.Body = New Row(CType(parsed, Dictionary(Of String, Object)))
                Else
                    Throw Api.Fail(400, "The data sent to the server must be a JSON object.")
                End If
            End If
        End If
        Return req
    End Function

    ''' <summary>The active user whose token the request carries, or a 401.</summary>
    Private Function SignedInUser(token As String) As Row
        Dim userId As Integer
        If token <> "" AndAlso Api.Tokens.TryGetValue(token, userId) Then
            Dim user = Db.Find("system_users", "user_id", userId)
            If user IsNot Nothing AndAlso Db.Same(user.V("is_active"), "Y") Then Return user
        End If
        Throw Api.Fail(401, "You are not signed in or your session has ended. Please sign in again.")
    End Function

End Module
