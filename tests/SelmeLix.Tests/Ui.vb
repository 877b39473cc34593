Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's own forms as a user would: on one UI thread (the program's default form
''' instances belong to the thread that made them), against the server replacement started here
''' on a free loopback port. Every message box the program opens is recorded and closed.
''' Touch forms only inside Run/Post/Read.
''' </summary>
Friend Module Ui
    Public Const UserName As String = "admin"
    Public Const Password As String = "admin123"
    ''' <summary>Texts of the message boxes closed so far, "title: text".</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>How the next confirmation boxes are answered.</summary>
    Public Answer As DialogResult = DialogResult.Yes
    Public ServerUrl As String
    Private Declare Sub ExitAtOnce Lib "libc" Alias "_exit" (status As Integer)
    Private pump As Control
    Private started As Boolean
    Private signedIn As Boolean

    ''' <summary>The program's default form instances (valid on the UI thread only).</summary>
    Public ReadOnly Property App As SelmeLix.My.MyProject.MyForms
        Get
            Return SelmeLix.My.MyProject.Forms
        End Get
    End Property

    Private Sub Start()
        If started Then Return
        started = True
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(Ui).Assembly.Location), "..", "..", "..", "..", ".."))
        Dim exe As String = Path.Combine(root, "stubs", "Server", "bin", "Debug", "net48", "Server.exe")
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        server.BeginOutputReadLine()
        server.BeginErrorReadLine()
        ' At exit Mono aborts the UI thread and waits for it, forever if a failed test left it where an
        ' abort can't reach (a modal loop inside a Finally); so the process ends here, with the runner's code.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                            If Not server.HasExited Then server.Kill()
                                                            Console.Out.Flush()
                                                            ExitAtOnce(Environment.ExitCode)
                                                        End Sub
        ServerUrl = "http://127.0.0.1:" & port
        ' Waits until the server answers HTTP (401 before sign-in), which also warms it up: under load a cold
        ' server's first reply can outlast the program's 10 second request timeout.
        For i = 1 To 600
            Try
                Using c As New WebClient
                    c.DownloadString(ServerUrl & "/offices")
                End Using
                Exit For
            Catch ex As WebException When ex.Response IsNot Nothing
                Exit For
            Catch ex As WebException
                Thread.Sleep(100)
            End Try
        Next
        Dim ready As New ManualResetEvent(False)
        Dim ui As New Thread(Sub()
                                 pump = New Control()
                                 pump.CreateControl()
                                 Dim closer As New Windows.Forms.Timer With {.Interval = 50}
                                 AddHandler closer.Tick, AddressOf CloseMessageBoxes
                                 closer.Start()
                                 ready.Set()
                                 Application.Run()
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ready.WaitOne()
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                SyncLock Messages
                    Messages.Add(f.Text & ": " & CStr(field.GetValue(f)))
                End SyncLock
                f.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>Runs an action on the UI thread and waits for it.</summary>
    Public Sub Run(action As Action)
        Read(Function()
                 action()
                 Return True
             End Function)
    End Sub

    ''' <summary>Reads a value on the UI thread, waiting a minute at most: a modal form that a failed
    ''' step leaves open inside the call would otherwise hold the test, and the whole run, forever.</summary>
    Public Function Read(Of T)(getter As Func(Of T)) As T
        Start()
        Dim result As T
        Dim failure As Exception = Nothing
        Dim done = pump.BeginInvoke(New Action(Sub()
                                                   Try
                                                       result = getter()
                                                   Catch ex As Exception
                                                       failure = ex
                                                   End Try
                                               End Sub))
        If Not done.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("The UI thread did not finish the step (a modal form left open?)")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Return result
    End Function

    ''' <summary>Starts an action that opens a modal form, without waiting for it.</summary>
    Public Sub Post(action As Action)
        Start()
        pump.BeginInvoke(action)
    End Sub

    ''' <summary>Waits (pumping the UI thread) until the condition holds.</summary>
    Public Sub WaitUntil(condition As Func(Of Boolean), Optional seconds As Integer = 20)
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until Read(condition)
            If Now > until Then Throw New TimeoutException("UI condition not met (last message: " & LastMessage() & ")")
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Waits until a modal form is closed and its loop has ended: under Mono the loop ends a little
    ''' after the form hides, and showing or disposing a dialog before that leaves frmmain disabled.</summary>
    Public Sub WaitClosed(form As Func(Of Form))
        WaitUntil(Function() Not form().Visible AndAlso Not form().Modal AndAlso App.frmmain.Enabled)
    End Sub

    ''' <summary>The text of the last message box, "title: text".</summary>
    Public Function LastMessage() As String
        SyncLock Messages
            Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
        End SyncLock
    End Function

    ''' <summary>Signs in once through the login form, as a user does.</summary>
    Public Sub SignIn()
        ' A dialog that a failed test left open is closed, so it does not hold up the next test.
        If signedIn Then
            Run(Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If f.Visible AndAlso f.Modal Then f.Close()
                    Next
                End Sub)
            Return
        End If
        Start()
        Run(Sub()
                With App.frmlogin
                    .Show()
                    .txtserverurl.Text = ServerUrl
                    .txtusername.Text = UserName
                    .txtpassword.Text = Password
                    .btnsignin.PerformClick()
                End With
            End Sub)
        WaitUntil(Function() App.frmmain.Visible, 60)
        signedIn = True
    End Sub
End Module
