Imports Microsoft.VisualStudio.TestTools.UnitTesting
Imports Tracker.BusinessLogic

<TestClass()> Public Class AuthenticateTests
    ''' <summary>
    ''' Runs once against the SQL server (LAN) and once against the web service (WS); the location
    ''' is the server or the service URL to match.
    ''' </summary>
    <DataTestMethod(), DataRow("LAN"), DataRow("WS")> Public Sub LogsInWithTheRightPasswordOnly(ByVal mode As String)
        Dim location As String = If(mode = "WS", Setup.WSUrl, Setup.SqlServer)
        Dim auth As New Authenticate
        Dim users = auth.AuthenticateUser(mode, "trackeradmin@tracker.example", "trackeradmin", location)
        Assert.AreEqual(1, users.Length)
        Assert.AreEqual(3, users(0).RoleID)
        Assert.AreEqual("/tmp", users(0).AttachPath)
        ' A wrong password returns an empty array rather than throwing.
        Assert.AreEqual(0, auth.AuthenticateUser(mode, "trackeradmin@tracker.example", "wrong", location).Length)
    End Sub

    <TestMethod()> Public Sub TestsTheServerConnection()
        Dim auth As New Authenticate
        Assert.IsTrue(auth.TestSQLServerConnection(Setup.SqlServer))
        ' An unreachable port gives False instead of an exception.
        Assert.IsFalse(auth.TestSQLServerConnection("127.0.0.1,1"))
    End Sub
End Class
