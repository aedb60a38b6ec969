Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Xml
Imports Microsoft.VisualStudio.TestTools.UnitTesting
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The client's jobs through its own forms, in LAN mode against the SQL Server stand-in that the setup starts on a
''' free port and fills with tablesdata.sql and one module and two tasks. The forms' members are Friend, so they are
''' reached by reflection.
''' </summary>
<TestClass()> Public Class ClientTests
    Private Shared Dir As String = Path.GetDirectoryName(GetType(ClientTests).Assembly.Location)
    Private Shared db As Process
    Private Shared Temp, Server As String

    <ClassInitialize()> Public Shared Sub Start(ByVal context As TestContext)
        Temp = Path.Combine(Path.GetTempPath(), "trackerclient-" & Guid.NewGuid().ToString("N"))
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(Dir, "SqlServer.exe") & """ """ & Temp & """ 0")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        db = Process.Start(info)
        Server = "127.0.0.1," & db.StandardOutput.ReadLine().Split(":"c, ","c)(1)
        Dim cn As String = "uid=trackeradmin;pwd=trackeradmin;database=Tracker;server=" & Server
        Run("master", "CREATE DATABASE Tracker")
        Dim src As String = Dir
        Do Until File.Exists(Path.Combine(src, "004_TrackerWS/src/tablesdata.sql"))
            src = Path.GetDirectoryName(src)
        Loop
        For Each batch As String In Text.RegularExpressions.Regex.Split(File.ReadAllText(Path.Combine(src, "004_TrackerWS/src/tablesdata.sql")), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
            If batch.Trim() <> "" Then Run("Tracker", batch)
        Next
        Run("Tracker", "INSERT INTO WorkspaceModules (workspaceID, Description) VALUES (1, 'Client') " &
            "INSERT INTO Issues (WorkspaceID, TypeID, StatusID, PriorityID, ProductModuleID, AssignedTo, AssignedBy, Title, DateDue, Detail) VALUES (1, 1, 1, 2, 1, 1, 1, 'Crash on save', '2026-12-20', 'Empty title') " &
            "INSERT INTO Issues (WorkspaceID, TypeID, StatusID, PriorityID, ProductModuleID, AssignedTo, AssignedBy, Title, DateDue, Detail) VALUES (1, 4, 2, 3, 1, 1, 1, 'Release notes', '2026-12-22', 'Notes')")
        Dim doc As New XmlDocument
        doc.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        CType(doc.SelectSingleNode("/configuration/appSettings/add[@key='cn']"), XmlElement).SetAttribute("value", cn)
        doc.Save(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        Dim settings As New ArrayList
        settings.Add(New Tracker.AppSettings("Tracker", "Admin", "trackeradmin@tracker.example", "LAN", Server, "", "trackeradmin"))
        Using fs As New FileStream(Path.Combine(Dir, "AppConfig.dat"), FileMode.Create)
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(fs, settings)
        End Using
        Environment.CurrentDirectory = Dir
        ' TasksMain reads Issues.xsl from, and writes the page into, the host's startup folder.
        File.Copy(Path.Combine(Dir, "Issues.xsl"), Path.Combine(Application.StartupPath, "Issues.xsl"), True)
    End Sub

    <ClassCleanup()> Public Shared Sub [Stop]()
        For Each f As Form In New ArrayList(Application.OpenForms)
            f.Dispose()
        Next
        For Each name As String In New String() {"Issues.xsl", "Issue.xml", "Issues.htm"}
            File.Delete(Path.Combine(Application.StartupPath, name))
        Next
        If Not db.HasExited Then db.Kill()
        Directory.Delete(Temp, True)
    End Sub

    Private Shared Sub Run(ByVal database As String, ByVal sql As String)
        Using c As New Data.SqlClient.SqlConnection("uid=sa;pwd=x;database=" & database & ";server=" & Server), cmd As New Data.SqlClient.SqlCommand(sql, c)
            c.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function Member(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(target, Nothing)
    End Function

    Private Shared Sub Click(ByVal form As Form, ByVal key As String)
        Dim bar As UltraToolbarsManager = CType(Member(form, "ToolbarMain"), UltraToolbarsManager)
        form.GetType().GetMethod("ToolbarMain_ToolClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {bar, New ToolClickEventArgs(bar.Tools(key))})
    End Sub

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim until As DateTime = DateTime.Now.AddSeconds(20)
        Do Until done() OrElse DateTime.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Assert.IsTrue(done(), "timed out")
    End Sub

    Private Shared Function Login() As Form
        Dim f As New Tracker.Login
        f.Show()
        CType(Member(f, "DataServiceOptionSet"), Infragistics.Win.UltraWinEditors.UltraOptionSet).Value = "LAN"
        CType(Member(f, "LANLocation"), Control).Text = Server
        CType(Member(f, "Password"), Control).Text = "trackeradmin"
        CType(Member(f, "OKBtn"), Button).PerformClick()
        For Each open As Form In Application.OpenForms
            If TypeOf open Is Tracker.MainForm Then Return open
        Next
        Return Nothing
    End Function

    <TestMethod()> Public Sub LoginOpensMainFormWithTheWorkspaceTree()
        Dim main As Form = Login()
        Assert.IsNotNull(main, "the right password opens the main form")
        Dim tree As Infragistics.Win.UltraWinTree.UltraTree = CType(Member(main, "MainMenu"), Infragistics.Win.UltraWinTree.UltraTree)
        Assert.AreEqual("Tracker", tree.Nodes(0).Text)
        Assert.AreEqual(4, tree.Nodes(0).Nodes.Count)
        Assert.IsNotNull(tree.GetNodeByKey("1~Tracker~1~Tasks"))
    End Sub

    <TestMethod()> Public Sub TasksOpenWithTheirSummaryAndFilter()
        Dim main As Form = Login()
        Dim tree As Infragistics.Win.UltraWinTree.UltraTree = CType(Member(main, "MainMenu"), Infragistics.Win.UltraWinTree.UltraTree)
        tree.ActiveNode = tree.GetNodeByKey("1~Tracker~1~Tasks")
        Dim tasks As Form = main.ActiveMdiChild
        Assert.IsInstanceOfType(tasks, GetType(Tracker.TasksMain))
        Dim grid As DataGridView = CType(Member(tasks, "TasksGrid"), DataGridView)
        WaitFor(Function() grid.Rows.Count = 2 AndAlso File.Exists(Path.Combine(Application.StartupPath, "Issues.htm")))
        StringAssert.Contains(File.ReadAllText(Path.Combine(Application.StartupPath, "Issues.htm")), "Crash on save")
        Click(tasks, "Tasks")
        Assert.AreEqual(1, grid.Rows.Count, "type filter: Tasks (4)")
        Click(tasks, "Critical")
        Assert.AreEqual(0, grid.Rows.Count, "priority filter replaces the type filter")
        Click(tasks, "View All Tasks")
        Assert.AreEqual(2, grid.Rows.Count)
    End Sub

    <TestMethod()> Public Sub TaskDetailsSavesAnEditedTask()
        Dim details As New Tracker.TaskDetails
        details.WorkspaceID = 1
        details.IssueID = 2
        details.Show()
        Dim title As Control = CType(Member(details, "Title"), Control)
        title.Focus()
        title.Text = "Release notes, edited"
        Click(details, "Save and Close")
        Assert.AreEqual("Release notes, edited", New Tracker.BusinessLogic.Issues().GetIssuesByType("0", 2)(0).Title)
    End Sub
End Class
