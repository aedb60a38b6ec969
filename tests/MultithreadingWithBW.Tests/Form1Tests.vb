' Each job as Form1 runs it: its buttons drive UIControl, whose worker runs PerformCall.
<TestClass()> _
Public Class Form1Tests

    <AssemblyInitialize()> _
    Public Shared Sub LoadSettings(ByVal context As TestContext)
        ' Loads the settings for the assembly that holds Employees once, before any test in this
        ' assembly.
        TestSupport.MonoSettings.Load(GetType(BusinessDataTiers.BusinessTier.Employees))
    End Sub

    Private frm As Form1

    <TestInitialize()> _
    Public Sub ShowForm()
        ' Each test gets a fresh form. The first Show raises Load, which creates UIControl and
        ' calls Start.
        frm = New Form1()
        frm.Show()
    End Sub

    <TestCleanup()> _
    Public Sub CloseForm()
        frm.Dispose()
    End Sub

    Private Function Ctl(ByVal name As String) As Control
        ' Finds only direct children of the form by name and returns Nothing for an unknown name.
        Return frm.Controls(name)
    End Function

    Private Sub Click(ByVal name As String)
        CType(Ctl(name), Button).PerformClick()
    End Sub

    Private Sub GetEmployee(ByVal firstname As String, ByVal lastname As String)
        Ctl("txtFirstName").Text = firstname
        Ctl("txtLastName").Text = lastname
        Click("cmdGet")
        ' GettingEmployee is raised inside the click handler itself, so the buttons have changed
        ' before the worker reports anything.
        Assert.IsFalse(Ctl("cmdGet").Enabled)
        Assert.IsTrue(Ctl("cmdCancel").Enabled)
    End Sub

    ' pumps the form's messages until the lookup has put the buttons back
    Private Sub WaitForLookup()
        Dim until As DateTime = DateTime.Now.AddSeconds(30)
        ' ProgressChanged and RunWorkerCompleted are posted to this thread. DoEvents lets them
        ' run, and without it Done would never be called. After the 30 seconds the loop gives up
        ' and the Cancel assert below fails.
        Do While Not Ctl("cmdGet").Enabled AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.IsFalse(Ctl("cmdCancel").Enabled)
    End Sub

    <TestMethod()> _
    Public Sub GetShowsAnExistingEmployee()
        GetEmployee("jim", "bag")
        WaitForLookup()
        Assert.AreEqual("Employee found", Ctl("lblStatus").Text)
        Assert.AreEqual(99, CType(Ctl("ProgressBar1"), ProgressBar).Value)
        StringAssert.Contains(Ctl("txtResults").Text, "Email: jim.bag@example.com")
    End Sub

    <TestMethod()> _
    Public Sub GetOfAnUnknownNameShowsNotFound()
        GetEmployee("jim", "nobody")
        WaitForLookup()
        Assert.AreEqual("Employee not found", Ctl("lblStatus").Text)
        Assert.AreEqual("Employee not found: nobody, jim", Ctl("txtResults").Text)
    End Sub

    <TestMethod()> _
    Public Sub CancelWhileALookupRunsEndsCancelled()
        ' An exclusive lock on the database holds the lookup until the cancel is in.
        Using conn As Data.Common.DbConnection = Data.Common.DbProviderFactories.GetFactory("Mono.Data.Sqlite").CreateConnection()
            conn.ConnectionString = "Data Source=" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Employees.mdb")
            conn.Open()
            Dim cmd As Data.Common.DbCommand = conn.CreateCommand()
            ' The worker's read waits on this lock, so the Cancel click lands while the lookup is
            ' still running.
            cmd.CommandText = "BEGIN EXCLUSIVE"
            cmd.ExecuteNonQuery()
            GetEmployee("jim", "bag")
            Click("cmdCancel")
            Assert.AreEqual("Cancelling...", Ctl("lblStatus").Text)
            ' Releasing the lock only after the cancel has been requested lets the worker finish
            ' with Cancelled.
            cmd.CommandText = "ROLLBACK"
            cmd.ExecuteNonQuery()
        End Using
        WaitForLookup()
        Assert.AreEqual("Cancelled", Ctl("lblStatus").Text)
        ' The value 0 comes either from the reset in GettingEmployee or from a cancelled report,
        ' and both are valid here.
        Assert.AreEqual(0, CType(Ctl("ProgressBar1"), ProgressBar).Value)
        Assert.AreEqual("", Ctl("txtResults").Text)
    End Sub

    <TestMethod()> _
    Public Sub ClearEmptiesTheResults()
        GetEmployee("jim", "bag")
        WaitForLookup()
        ' The Clear button resets the results, status and bar together, whatever the last lookup
        ' showed.
        Click("cmdClear")
        Assert.AreEqual("", Ctl("txtResults").Text)
        Assert.AreEqual("", Ctl("lblStatus").Text)
        Assert.AreEqual(0, CType(Ctl("ProgressBar1"), ProgressBar).Value)
    End Sub

    <TestMethod()> _
    Public Sub ClosingTheWindowEndsItsMessageLoop()
        ' BeginInvoke queues Close to run inside the loop that Application.Run starts. When Run's
        ' main form closes, the loop ends and the form is disposed.
        frm.BeginInvoke(New MethodInvoker(AddressOf frm.Close))
        ' returns only once the window is closed
        Application.Run(frm)
        Assert.IsTrue(frm.IsDisposed)
    End Sub

End Class
