' Starts the token server stand-in on a free loopback port for user ana:clave1, and the program
' pointed at it, whose login dialog it fills with xdotool.
Public Class Session
    Implements IDisposable

    ''' <summary>
    ''' Base address without a trailing slash: the server gets it with "/" added, the program gets
    ''' it as is, and the tests add "/token".
    ''' </summary>
    Public ReadOnly ApiUrl As String
    ''' <summary>
    ''' Counts non-null output lines of the server, which are its listening line and then one line
    ''' per handled request; it is increased on the output-reading thread, so Interlocked is used.
    ''' </summary>
    Public ServerLines As Integer
    Public Program As Process
    Private ReadOnly server As Process
    ''' <summary>
    ''' Id of the last focused login window, left out of later searches.
    ''' </summary>
    Private dialog As String = ""

    Public Sub New()
        ' Port 0 lets the system pick a free loopback port, which is read and then released for
        ' the server.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        ApiUrl = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/api"
        probe.Stop()
        ' HttpListener prefixes must end in "/", hence the added slash.
        server = Start("TokenServer.exe", ApiUrl & "/ ana:clave1")
        AddHandler server.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then Threading.Interlocked.Increment(ServerLines)
        ' Reading starts only after the handler is attached, so no line is missed.
        server.BeginOutputReadLine()
        ' Waits for the listening line, so no request is sent before the listener is up.
        Assert.True(WaitUntil(Function() ServerLines = 1))
    End Sub

    Public Sub StartProgram()
        Program = Start("VentasControlUsuarios.exe", ApiUrl)
    End Sub

    ' Types into a new login dialog, then waits until the stand-in has logged the request it makes.
    Public Sub Login(user As String, password As String)
        ' Each login request adds exactly one server line, so a count above this snapshot means
        ' the request was answered.
        Dim before As Integer = ServerLines
        Assert.True(FindNewDialog())
        Xdotool("type " & user)
        ' Tab moves from the user field to the password field before typing.
        Xdotool("key Tab type " & password)
        Xdotool("key Return")
        Assert.True(WaitUntil(Function() ServerLines > before))
    End Sub

    ' Focuses the login dialog; a closed one can still be on screen for a moment, so only a window other than the last counts.
    Public Function FindNewDialog() As Boolean
        Return WaitUntil(Function()
                             ' Window ids come back one per line; leaving out the previous dialog
                             ' requires exactly one remaining "Acceso" window.
                             Dim found As String() = Xdotool("search --onlyvisible --name ^Acceso$").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Except({dialog}).ToArray()
                             If found.Length <> 1 Then Return False
                             dialog = found(0)
                             ' --sync waits until focus has moved, so typed keys reach this
                             ' window.
                             Xdotool("windowfocus --sync " & dialog)
                             Return True
                         End Function)
    End Function

    Public Function Xdotool(arguments As String) As String
        Dim run As Process = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Output is read to the end before WaitForExit, so a full pipe cannot block both
        ' processes.
        Dim output As String = run.StandardOutput.ReadToEnd().Trim()
        run.WaitForExit()
        Return output
    End Function

    Public Function WaitUntil(condition As Func(Of Boolean)) As Boolean
        ' Polls every 100 ms for up to 30 seconds, checking at least once, and gives False on
        ' timeout.
        Dim limit As DateTime = DateTime.Now.AddSeconds(30)
        Do
            If condition() Then Return True
            Threading.Thread.Sleep(100)
        Loop Until DateTime.Now > limit
        Return False
    End Function

    Private Function Start(file As String, arguments As String) As Process
        ' Runs the file from the test output folder under mono, arguments joined by a space.
        Return Process.Start(New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, file) & " " & arguments) With
                             {.UseShellExecute = False, .RedirectStandardOutput = True})
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The program may already have ended, as in the exit tests, but the server always runs.
        If Program IsNot Nothing AndAlso Not Program.HasExited Then Program.Kill()
        server.Kill()
    End Sub

End Class

Public Class LoginTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance per test, so each test gets its own server, port and Dispose.
    ''' </summary>
    Private ReadOnly session As New Session

    <Fact>
    Public Sub GetNewTokenKeepsTheTokenOfTheRightPasswordOnly()
        Dim accepted As TokenResponse = WebApi.GetNewToken(session.ApiUrl & "/token", "ana", "clave1")
        Assert.Equal("200", accepted.Status)
        Dim data As JObject = JObject.Parse(accepted.JSONResponse)
        Assert.Equal(CStr(data("access_token")), accepted.Token)
        Assert.Equal(CStr(data("refresh_token")), accepted.Refresh_Token)
        Assert.Equal(CStr(data("expires")), accepted.Expire)

        ' A wrong password yields 400, the server's error_description as Message, and no token.
        Dim refused As TokenResponse = WebApi.GetNewToken(session.ApiUrl & "/token", "ana", "mala")
        Assert.Equal("400", refused.Status)
        Assert.Contains("contraseña", refused.Message)
        Assert.Null(refused.Token)
    End Sub

    <Fact>
    Public Sub WrongPasswordAsksAgainAndTheRightOneOpensUsuarios()
        session.StartProgram()
        session.Login("ana", "mala")
        ' The second login finds the re-shown dialog, because Login skips the previous window.
        session.Login("ana", "clave1")
        Assert.True(session.WaitUntil(Function() session.Xdotool("search --onlyvisible --name ^Usuarios$") <> ""))
    End Sub

    <Fact>
    Public Sub ThirdWrongPasswordEndsTheProgram()
        session.StartProgram()
        ' Three refused logins in a row; each waits for the server's answer.
        For i = 1 To 3
            session.Login("ana", "mala")
        Next
        Assert.True(session.Program.WaitForExit(30000))
    End Sub

    <Fact>
    Public Sub CancelarEndsTheProgramWithoutAskingForAToken()
        session.StartProgram()
        session.Login("ana", "mala")
        Assert.True(session.FindNewDialog())
        session.Xdotool("key Escape")
        Assert.True(session.Program.WaitForExit(30000))
        ' Two lines are the listening line plus the one refused request, so Escape sent no further
        ' request.
        Assert.Equal(2, session.ServerLines)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        session.Dispose()
    End Sub

End Class
