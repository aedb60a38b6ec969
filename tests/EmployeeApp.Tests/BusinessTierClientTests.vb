Imports System.ComponentModel
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Channels
Imports System.Runtime.Remoting.Channels.Tcp
Imports System.Threading
Imports BusinessTierCommon
Imports Microsoft.VisualStudio.TestTools.UnitTesting

''' <summary>
''' The client's Lookup against BusinessTierServer.Employees served on a free loopback port, as
''' EmployeeServer's configuration serves it and EmployeeApp's configuration names it.
''' </summary>
<TestClass()> Public Class BusinessTierClientTests

    <AssemblyInitialize()> Public Shared Sub LoadSettings(ByVal context As TestContext)
        TestSupport.MonoSettings.Load(GetType(Global.DataAccessTier.LLDataAccess))
    End Sub

    ''' <summary>
    ''' The test thread has no message loop, so the completion handler is raised from another
    ''' thread. The ManualResetEvent blocks the test until the handler has stored its event args.
    ''' </summary>
    Private Shared Function LookupAndWait(ByVal client As BusinessTierClient.Employees, ByVal first As String, ByVal last As String) As RunWorkerCompletedEventArgs
        Dim done As New ManualResetEvent(False)
        Dim result As RunWorkerCompletedEventArgs = Nothing
        client.Lookup(first, last, Sub(sender, e)
                                       result = e
                                       done.Set()
                                   End Sub)
        ' The 30 second limit makes a lookup that never completes fail the test instead of hanging
        ' it.
        Assert.IsTrue(done.WaitOne(30000))
        Return result
    End Function

    <TestMethod()> Public Sub LookupCompletesWithNamesEmployeeAndServerInfoAndReportsAStoppedServer()
        ' Port 0 lets the system pick a free port. The listener is stopped at once so the remoting
        ' server channel can bind that same port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()

        Dim props As New Hashtable()
        props("port") = port
        ' Binding to loopback keeps the served object off other network interfaces.
        props("bindTo") = "127.0.0.1"
        props("name") = "server"
        Dim server As New TcpServerChannel(props, Nothing)
        ChannelServices.RegisterChannel(server, False)
        ChannelServices.RegisterChannel(New TcpClientChannel("client", Nothing), False)
        ' With Singleton, one server object answers every call, so the second lookup is expected
        ' to report "call #2.".
        RemotingConfiguration.RegisterWellKnownServiceType(GetType(BusinessTierServer.Employees), "Employees.rem", WellKnownObjectMode.Singleton)
        ' The Employees constructor searches the registered client types for IEmployeesServer, so
        ' this registration must come before New.
        RemotingConfiguration.RegisterWellKnownClientType(GetType(IEmployeesServer), "tcp://127.0.0.1:" & port & "/Employees.rem")

        Dim client As New BusinessTierClient.Employees()
        Dim e As RunWorkerCompletedEventArgs = LookupAndWait(client, "ann", "lee")
        Assert.IsNull(e.Error)
        Assert.IsFalse(e.Cancelled)
        Dim result() As Object = CType(e.Result, Object())
        Assert.AreEqual("ann", result(0))
        Assert.AreEqual("lee", result(1))
        Assert.AreEqual("ann.lee@example.com", CType(result(2), Employee).Email)
        StringAssert.StartsWith(CStr(result(3)), "BusinessTierServer.Employees.Lookup ran on ")

        ' An unknown name is not an error. The third element comes back as Nothing, while the
        ' server info is still filled.
        result = CType(LookupAndWait(client, "ann", "nobody").Result, Object())
        Assert.IsNull(result(2))
        StringAssert.EndsWith(CStr(result(3)), "call #2.")

        ' Once the server channel is unregistered, the same proxy can no longer connect. Because
        ' DoLookup runs inside the worker, the failure arrives as e.Error and is not thrown to the
        ' test.
        ChannelServices.UnregisterChannel(server)
        Assert.IsNotNull(LookupAndWait(client, "ann", "lee").Error)
    End Sub

End Class
