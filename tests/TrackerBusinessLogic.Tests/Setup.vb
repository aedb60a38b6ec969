Imports System.IO
Imports System.Xml
Imports Microsoft.VisualStudio.TestTools.UnitTesting

''' <summary>
''' Starts the SQL Server stand-in (free port, fresh data folder), installs a copy of the TrackerWS site against
''' it (database, tablesdata.sql through isql, "cn" in web.config), points this host's "cn" there too and serves
''' the site with the web host on a free port. UseMode writes AppConfig.dat for the business logic.
''' </summary>
<TestClass()> Public Class Setup
    ''' <summary>
    ''' Folder of the test assembly. Launch resolves every helper executable here, UseMode writes
    ''' AppConfig.dat here, and Start searches upward from here for the site sources.
    ''' </summary>
    Friend Shared Dir As String = Path.GetDirectoryName(GetType(Setup).Assembly.Location)
    Friend Shared SqlServer, WSUrl, Temp As String
    Private Shared db, web As Process

    <AssemblyInitialize()> Public Shared Sub Start(ByVal context As TestContext)
        ' A GUID-named folder under the temp path keeps each run's data and site apart; Stop
        ' deletes it recursively.
        Temp = Path.Combine(Path.GetTempPath(), "trackertests-" & Guid.NewGuid().ToString("N"))
        db = Launch("SqlServer.exe", """" & Path.Combine(Temp, "data") & """ 0")
        SqlServer = "127.0.0.1," & db.StandardOutput.ReadLine().Split(":"c, ","c)(1)

        ' A copy of the TrackerWS site; its DatabaseInstaller creates the database, loads tablesdata.sql
        ' through isql (not awaited) and writes "cn" into the site's web.config.
        Dim src As String = Dir
        ' Climbs parent folders until one holds the site's DataServ.asmx. If none does,
        ' GetDirectoryName reaches Nothing and Path.Combine throws.
        Do Until File.Exists(Path.Combine(src, "004_TrackerWS/src/DataServ.asmx"))
            src = Path.GetDirectoryName(src)
        Loop
        ' Taken before src is narrowed, because both paths hang off the same ancestor folder.
        Dim isqlDir As String = Path.Combine(src, "stubs/SqlServer")
        src = Path.Combine(src, "004_TrackerWS/src")
        Dim site As String = Path.Combine(Temp, "site")
        Directory.CreateDirectory(Path.Combine(site, "bin"))
        For Each f As String In New String() {"DataServ.asmx", "web.config"}
            File.Copy(Path.Combine(src, f), Path.Combine(site, f))
        Next
        For Each f As String In Directory.GetFiles(Path.Combine(src, "bin"))
            File.Copy(f, Path.Combine(site, "bin", Path.GetFileName(f)))
        Next
        ' Putting isqlDir first on PATH makes the installer's isql call find that folder's isql.
        Dim install As Process = Launch("InstallUtil.exe", "/SERVER=" & SqlServer & " /UID=trackeradmin /PWD=trackeradmin """ & Path.Combine(site, "bin/TrackerWS.dll") & """", isqlDir)
        ' Reading all output before WaitForExit keeps the child from blocking on a full pipe. The
        ' text is only used in the assertion message.
        Dim said As String = install.StandardOutput.ReadToEnd()
        install.WaitForExit()
        Dim cn As String = "uid=trackeradmin;pwd=trackeradmin;database=Tracker;server=" & SqlServer
        Assert.IsTrue(File.ReadAllText(Path.Combine(site, "web.config")).Contains(cn), "the installer writes cn: " & said)
        ' The installer does not wait for isql, so this polls up to 100 times at 200 ms (about 20
        ' s) until Workspaces has a row. A SqlException from a database that is not ready yet is
        ' swallowed, and if no row ever appears the loop simply ends.
        For tries As Integer = 1 To 100
            Try
                Using c As New Data.SqlClient.SqlConnection(cn), cmd As New Data.SqlClient.SqlCommand("SELECT COUNT(*) FROM Workspaces", c)
                    c.Open()
                    If CInt(cmd.ExecuteScalar()) > 0 Then Exit For
                End Using
            Catch ex As Data.SqlClient.SqlException
            End Try
            Threading.Thread.Sleep(200)
        Next
        ' Rewrites this test host's own config so code that reads the "cn" app setting reaches the
        ' same database.
        SetCn(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile, cn)

        ' Binding port 0 lets the OS choose a free port, which is released just before WebHost
        ' binds it.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        web = Launch("WebHost.exe", "--root """ & site & """ --port " & port & " --address 127.0.0.1")
        ' The host's first output line serves as its ready signal.
        web.StandardOutput.ReadLine()
        WSUrl = "http://127.0.0.1:" & port & "/DataServ.asmx"
    End Sub

    <AssemblyCleanup()> Public Shared Sub [Stop]()
        ' Either process may be Nothing if Start failed early.
        For Each p As Process In New Process() {web, db}
            If p IsNot Nothing AndAlso Not p.HasExited Then p.Kill()
        Next
        Directory.Delete(Temp, True)
    End Sub

    ''' <summary>
    ''' Each call overwrites AppConfig.dat with a one-element, binary-serialized ArrayList, so a
    ''' test chooses the mode before the business logic reads the file.
    ''' </summary>
    Friend Shared Sub UseMode(ByVal mode As String)
        Dim settings As New ArrayList
        settings.Add(New Tracker.AppSettings("Tracker", "Admin", "trackeradmin@tracker.example", mode, SqlServer, WSUrl, "trackeradmin"))
        Using fs As New FileStream(Path.Combine(Dir, "AppConfig.dat"), FileMode.Create)
            Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            formatter.Serialize(fs, settings)
        End Using
    End Sub

    ''' <summary>The service's proxy with a hashed UsernameToken, for the web methods the business logic does not call.</summary>
    Friend Shared Function Proxy() As TrackerWS.DataServ1Wse
        Dim p As New TrackerWS.DataServ1Wse
        p.Url = WSUrl
        p.RequestSoapContext.Security.Tokens.Add(New Microsoft.Web.Services.Security.UsernameToken("trackeradmin@tracker.example", "trackeradmin", Microsoft.Web.Services.Security.PasswordOption.SendHashed))
        Return p
    End Function

    Private Shared Function Launch(ByVal exe As String, ByVal args As String, Optional ByVal onPath As String = Nothing) As Process
        ' Each helper runs under mono with its path quoted; redirecting output requires
        ' UseShellExecute to be False.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(Dir, exe) & """ " & args)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        If onPath IsNot Nothing Then info.EnvironmentVariables("PATH") = onPath & ":" & info.EnvironmentVariables("PATH")
        Return Process.Start(info)
    End Function

    Friend Shared Sub SetCn(ByVal configFile As String, ByVal cn As String)
        Dim doc As New XmlDocument
        doc.Load(configFile)
        ' If no add element with key cn exists, SelectSingleNode returns Nothing and SetAttribute
        ' throws.
        CType(doc.SelectSingleNode("/configuration/appSettings/add[@key='cn']"), XmlElement).SetAttribute("value", cn)
        doc.Save(configFile)
    End Sub
End Class
