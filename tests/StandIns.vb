''' <summary>Starts the stand-ins in stubs/ for the tests, each on a free loopback port with fresh data in a temporary
''' folder, and stops them at the end.</summary>
Public Module StandInProcess
    Public ReadOnly Root As String = FindRoot()

    Private Function FindRoot() As String
        Dim Dir As String = Path.GetDirectoryName(New Uri(GetType(StandInProcess).Assembly.CodeBase).LocalPath)
        Do Until Directory.Exists(Path.Combine(Dir, "stubs"))
            Dir = Path.GetDirectoryName(Dir)
        Loop
        Return Dir
    End Function

    Public Function FreePort() As Integer
        Dim Probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Probe.Start()
        FreePort = CType(Probe.LocalEndpoint, Net.IPEndPoint).Port
        Probe.Stop()
    End Function

    ''' <summary>Starts stubs/&lt;name&gt;/…/&lt;name&gt;.exe under mono and waits for its line that says it listens.</summary>
    Public Function Start(ByVal name As String, ByVal arguments As String) As Process
        Dim Info As New ProcessStartInfo("mono", """" & Path.Combine(Root, "stubs", name, "bin/Debug/net48", name & ".exe") & """ " & arguments)
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Dim Server As Process = Process.Start(Info)
        Dim Line As String
        Do
            Line = Server.StandardOutput.ReadLine()
            If Line Is Nothing Then Throw New InvalidOperationException(name & " did not start")
        Loop Until Line.StartsWith("listening", StringComparison.OrdinalIgnoreCase)
        Server.StandardOutput.BaseStream.CopyToAsync(Stream.Null)
        Return Server
    End Function

    Public Sub [Stop](ByVal server As Process)
        If Not server.HasExited Then server.Kill()
        server.WaitForExit()
    End Sub
End Module

''' <summary>The company file and the update server (TDS stand-in) and the job-management service (web-service
''' stand-in) as the program reaches them: FreeTDS through TDSHOST/TDSPORT, the online check through http_proxy, the
''' service through its URL setting. Data: a fresh SQLite file from company.sql and updates.sql, a copy of data.xml.</summary>
Public Class ProgramStandIns
    Implements IDisposable

    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "standins-" & Guid.NewGuid.ToString("N"))
    Public ReadOnly DataXml As String = Path.Combine(Dir, "data.xml")
    Public ReadOnly CompanyDb As String = Path.Combine(Dir, "company.db")
    Private ReadOnly Tds As Process
    Private ReadOnly Ws As Process

    Public Sub New()
        Directory.CreateDirectory(Dir)
        File.Copy(Path.Combine(Root, "stubs/WebService/data.xml"), DataXml)
        Dim TdsPort As Integer = FreePort()
        Tds = Start("TdsServer", TdsPort & " """ & CompanyDb & """ """ & Path.Combine(Root, "stubs/TdsServer/company.sql") & """ """ & Path.Combine(Root, "stubs/TdsServer/updates.sql") & """")
        Dim WsPort As Integer = FreePort()
        Ws = Start("WebService", WsPort & " """ & DataXml & """")
        Environment.SetEnvironmentVariable("TDSHOST", "127.0.0.1")
        Environment.SetEnvironmentVariable("TDSPORT", CStr(TdsPort))
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & WsPort)
        ' Mono reads http_proxy once per process: read it again for this fixture's port.
        Net.WebRequest.DefaultWebProxy = Net.WebRequest.GetSystemWebProxy()
        RalbeVo.ws.My.MySettings.Default("JobSync_MYOB_ws_Integration") = "http://127.0.0.1:" & WsPort & "/Integration.asmx"
    End Sub

    ''' <summary>Reads the web-service stand-in's data as it stands now.</summary>
    Public Function Records(ByVal type As String) As IEnumerable(Of XElement)
        Return XElement.Load(DataXml).Descendants().Where(Function(e) e.Name.LocalName = type)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop](Tds)
        [Stop](Ws)
        Directory.Delete(Dir, True)
    End Sub
End Class
