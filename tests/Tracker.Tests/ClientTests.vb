Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualStudio.TestTools.UnitTesting
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The client's jobs through its own forms, in LAN mode against the SQL Server stand-in and in WS mode through the
''' TrackerWS site that Setup (shared with the business logic's tests) installs and serves; one module and two tasks
''' are added here. The forms' members are Friend, so they are reached by reflection.
''' </summary>
<TestClass()> Public Class ClientTests
    <ClassInitialize()> Public Shared Sub Start(ByVal context As TestContext)
        ' Adds a module and two issues to workspace 1 before any test runs. The later counts (two
        ' tasks, one of type 4, none Critical) depend on these rows.
        Run("Tracker", "INSERT INTO WorkspaceModules (workspaceID, Description) VALUES (1, 'Client') " &
            "INSERT INTO Issues (WorkspaceID, TypeID, StatusID, PriorityID, ProductModuleID, AssignedTo, AssignedBy, Title, DateDue, Detail) VALUES (1, 1, 1, 2, 1, 1, 1, 'Crash on save', '2026-12-20', 'Empty title') " &
            "INSERT INTO Issues (WorkspaceID, TypeID, StatusID, PriorityID, ProductModuleID, AssignedTo, AssignedBy, Title, DateDue, Detail) VALUES (1, 4, 2, 3, 1, 1, 1, 'Release notes', '2026-12-22', 'Notes')")
        ' LAN is the default mode; a WS test switches back in its Finally block.
        Setup.UseMode("LAN")
        Environment.CurrentDirectory = Setup.Dir
        ' TasksMain reads Issues.xsl from, and writes the page into, the host's startup folder.
        File.Copy(Path.Combine(Setup.Dir, "Issues.xsl"), Path.Combine(Application.StartupPath, "Issues.xsl"), True)
    End Sub

    <ClassCleanup()> Public Shared Sub [Stop]()
        ' Iterates a copy, because disposing a form removes it from OpenForms during the loop.
        For Each f As Form In New ArrayList(Application.OpenForms)
            f.Dispose()
        Next
        ' These are the files the client writes into the startup folder, including AppConfig.dat,
        ' which is written at login.
        For Each name As String In New String() {"Issues.xsl", "Issue.xml", "Issues.htm", "AppConfig.dat"}
            File.Delete(Path.Combine(Application.StartupPath, name))
        Next
    End Sub

    ''' <summary>Runs sql, whose @p0, @p1, ... take the values.</summary>
    Private Shared Sub Run(ByVal database As String, ByVal sql As String, ByVal ParamArray values() As Object)
        ' Opens a new connection for each call. Each value is bound by position, e.g. Run(db,
        ' "DELETE ... @p0", 5) binds 5 to @p0.
        Using c As New Data.SqlClient.SqlConnection("uid=sa;pwd=x;database=" & database & ";server=" & Setup.SqlServer), cmd As New Data.SqlClient.SqlCommand(sql, c)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            c.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub


    Private Shared Function Member(ByVal target As Object, ByVal name As String) As Object
        ' VB exposes WithEvents members as properties, so GetProperty also finds the form's
        ' designer controls, and NonPublic covers the Friend ones.
        Return target.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(target, Nothing)
    End Function

    Private Shared Sub Click(ByVal form As Form, ByVal key As String)
        Dim bar As UltraToolbarsManager = CType(Member(form, "ToolbarMain"), UltraToolbarsManager)
        ' Calls the form's own toolbar handler with the tool found by its key. This follows the
        ' same code path as a real click without showing the toolbar.
        form.GetType().GetMethod("ToolbarMain_ToolClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {bar, New ToolClickEventArgs(bar.Tools(key))})
    End Sub

    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim until As DateTime = DateTime.Now.AddSeconds(20)
        ' Pumps messages for up to 20 seconds. The final assert evaluates done again, so a timeout
        ' fails with "timed out".
        Do Until done() OrElse DateTime.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Assert.IsTrue(done(), "timed out")
    End Sub

    ''' <summary>Runs action while a timer closes the modal dialogs it opens; returns their captions, one per dialog
    ''' (a message box from another thread may take more than one tick to close).
    ''' A file dialog first gets fileName typed into its name box and accepted, once.</summary>
    Private Shared Function Dismissing(ByVal action As Action, Optional ByVal fileName As String = Nothing) As List(Of String)
        Dim said As New List(Of String)
        Dim seen As New List(Of Form)
        ' A WinForms Timer ticks through the UI message loop, so it keeps ticking while a modal
        ' dialog opened by action runs its own loop.
        Using t As New Timer
            t.Interval = 200
            AddHandler t.Tick, Sub()
                                   For Each f As Form In New ArrayList(Application.OpenForms)
                                       If Not f.Modal Then Continue For
                                       ' seen keeps a dialog that survives several ticks from
                                       ' being counted more than once.
                                       If Not seen.Contains(f) Then seen.Add(f) : said.Add(f.Text)
                                       ' A file dialog is recognised by its active ComboBox, which
                                       ' is the name box. fileName is cleared after use, so only
                                       ' the first such dialog is accepted, and any later one is
                                       ' closed, which cancels it.
                                       If fileName IsNot Nothing AndAlso TypeOf f.ActiveControl Is ComboBox Then
                                           f.ActiveControl.Text = fileName : fileName = Nothing : f.AcceptButton.PerformClick()
                                       Else
                                           f.Close()
                                       End If
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return said
    End Function

    Private Shared Function Login(Optional ByVal mode As String = "LAN", Optional ByVal email As String = "trackeradmin@tracker.example", Optional ByVal password As String = "trackeradmin") As Form
        ' Old main forms are disposed first, so the search after OK can only find a form opened by
        ' this login.
        For Each open As Form In New ArrayList(Application.OpenForms)
            If TypeOf open Is Tracker.MainForm Then open.Dispose()
        Next
        Dim f As New Tracker.Login
        f.Show()
        CType(Member(f, "DataServiceOptionSet"), Infragistics.Win.UltraWinEditors.UltraOptionSet).Value = mode
        CType(Member(f, "LANLocation"), Control).Text = Setup.SqlServer
        CType(Member(f, "WSLocation"), Control).Text = Setup.WSUrl
        CType(Member(f, "Email"), Control).Text = email
        CType(Member(f, "Password"), Control).Text = password
        CType(Member(f, "OKBtn"), Button).PerformClick()
        ' Returns Nothing when the login was refused and no main form opened.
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
        ' The workspace tree's root is expected to have four children.
        Assert.AreEqual(4, tree.Nodes(0).Nodes.Count)
        Assert.IsNotNull(tree.GetNodeByKey("1~Tracker~1~Tasks"))
    End Sub

    ''' <summary>Selects the workspace's Tasks node and waits for its two tasks.</summary>
    Private Shared Function OpenTasks(ByVal main As Form) As Form
        Dim tree As Infragistics.Win.UltraWinTree.UltraTree = CType(Member(main, "MainMenu"), Infragistics.Win.UltraWinTree.UltraTree)
        ' Setting ActiveNode opens TasksMain as the active MDI child before the next line runs, as
        ' the assert checks.
        tree.ActiveNode = tree.GetNodeByKey("1~Tracker~1~Tasks")
        Dim tasks As Form = main.ActiveMdiChild
        Assert.IsInstanceOfType(tasks, GetType(Tracker.TasksMain))
        Dim grid As DataGridView = CType(Member(tasks, "TasksGrid"), DataGridView)
        ' The grid fills asynchronously, so the test waits for the two seeded issues.
        WaitFor(Function() grid.Rows.Count = 2)
        Return tasks
    End Function

    <TestMethod()> Public Sub LoginRefusesEmptyFieldsAndAWrongPassword()
        ' Three cases are checked: an empty e-mail, an empty password and a wrong password. Each
        ' must open no main form and show exactly one message.
        For Each entry As String() In New String()() {New String() {"", "trackeradmin"}, New String() {"trackeradmin@tracker.example", ""}, New String() {"trackeradmin@tracker.example", "wrong"}}
            Dim main As Form = Nothing
            ' Dismissing closes the message box, so Login can return.
            Dim said As List(Of String) = Dismissing(Sub() main = Login("LAN", entry(0), entry(1)))
            Assert.IsNull(main, String.Join("/", entry))
            Assert.AreEqual(1, said.Count, "one message for " & String.Join("/", entry))
        Next
    End Sub

    <TestMethod()> Public Sub LoginThroughTheWebServiceOpensTheTasks()
        Setup.UseMode("WS")
        Try
            Dim main As Form = Login("WS")
            Assert.IsNotNull(main, "the service authenticates the user")
            OpenTasks(main)
        Finally
            ' The mode goes back to LAN even when an assert fails, so later tests keep the
            ' default.
            Setup.UseMode("LAN")
        End Try
    End Sub

    <TestMethod()> Public Sub TasksOpenWithTheirSummaryAndFilter()
        Dim tasks As Form = OpenTasks(Login())
        Dim grid As DataGridView = CType(Member(tasks, "TasksGrid"), DataGridView)
        ' TasksMain writes the page to the startup folder after loading, and it should contain a
        ' seeded title.
        WaitFor(Function() File.Exists(Path.Combine(Application.StartupPath, "Issues.htm")))
        StringAssert.Contains(File.ReadAllText(Path.Combine(Application.StartupPath, "Issues.htm")), "Crash on save")
        Click(tasks, "Tasks")
        Assert.AreEqual(1, grid.Rows.Count, "type filter: Tasks (4)")
        Click(tasks, "Critical")
        ' The priority filter replaces the type filter and does not combine with it, so no row
        ' matches.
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
        ' Reads the issue back through the business layer to check that the title was stored, not
        ' just shown.
        Assert.AreEqual("Release notes, edited", New Tracker.BusinessLogic.Issues().GetIssuesByType("0", 2)(0).Title)
    End Sub

    <TestMethod()> Public Sub TaskDetailsSavesANewTask()
        Dim details As New Tracker.TaskDetails
        details.WorkspaceID = 1
        details.Show()
        ' Each pair names a field and its value. Combos get the value as Value and other controls
        ' get it as Text.
        For Each entry As Object() In New Object()() {New Object() {"Title", "Nightly build"}, New Object() {"ModuleCombo", 1}, New Object() {"TypeCombo", 3},
                New Object() {"StatusCombo", 3}, New Object() {"PriorityCombo", 4}, New Object() {"AssignedToCombo", 1}, New Object() {"Description", "Set it up"}}
            Dim c As Control = CType(Member(details, CStr(entry(0))), Control)
            c.Focus()
            If TypeOf c Is Infragistics.Win.UltraWinGrid.UltraCombo Then CType(c, Infragistics.Win.UltraWinGrid.UltraCombo).Value = entry(1) Else c.Text = CStr(entry(1))
        Next
        Click(details, "Save and Close")
        Dim saved As Tracker.Info.IssuesInfo = Array.Find(New Tracker.BusinessLogic.Issues().GetIssuesByType("5", 1), Function(i) i.Title = "Nightly build")
        Assert.IsNotNull(saved, "the new task is in the workspace's list")
        ' The new row is deleted before the assert, so a failure still leaves the two seeded tasks
        ' that other tests count.
        Run("Tracker", "DELETE FROM Issues WHERE IssueID = @p0", saved.IssueID)
        Assert.AreEqual("3 3 4 1 Set it up", String.Join(" ", saved.TypeID, saved.StatusID, saved.PriorityID, saved.AssignedTo, saved.Detail))
    End Sub

    <TestMethod()> Public Sub NewAttachmentCopiesTheFileAndListsIt()
        Dim main As Form = Login()
        OpenTasks(main)
        ' A unique name keeps the copy from clashing with files left by earlier runs.
        Dim name As String = Guid.NewGuid().ToString("N") & ".txt"
        Dim src As String = Path.Combine(Setup.Temp, name)
        File.WriteAllText(src, "notes")
        Dim f As New Tracker.Attachments
        f.Show()
        CType(Member(f, "FileName"), Control).Text = "Notes"
        CType(Member(f, "FilePath"), Control).Text = src
        ' The only dialog expected is the message shown after the copy.
        Assert.AreEqual(1, Dismissing(Sub() Click(f, "Save and Close")).Count, "the copied message")
        Dim copy As String = Path.Combine("/tmp", name)
        Assert.IsTrue(File.Exists(copy), "copied into the attach path (Config: /tmp)")
        File.Delete(copy)
        ' Reloads the attachments and waits for the one new row.
        CType(main, Tracker.MainForm).StartLoadingAttachments()
        Dim grid As DataGridView = CType(Member(main, "AttachmentsGrid"), DataGridView)
        WaitFor(Function() grid.Rows.Count = 1)
    End Sub

    <TestMethod()> Public Sub TestWSEShowsNoIssueBeforeItsQuery()
        Dim f As New Tracker.TestWSE
        f.Show()
        ' The form's timesheet pane loads first, as it cannot bind once the form is gone.
        Dim timesheet As Control = f.Controls.OfType(Of Tracker.TimesheetControl)().First()
        ' Waits until the timesheet grid is bound before clicking, so the form is not disposed
        ' while that pane loads.
        WaitFor(Function() Member(timesheet, "TimesheetsGrid").DataSource IsNot Nothing)
        ' No dialog is expected from this click.
        Assert.AreEqual(0, Dismissing(Sub() CType(Member(f, "Button2"), Button).PerformClick()).Count)
        f.Dispose()
    End Sub

    <TestMethod()> Public Sub ExportWritesTheShownTasks()
        Dim tasks As Form = OpenTasks(Login())
        Dim sheet As String = Path.Combine(Setup.Temp, "tasks.xls")
        ' Dismissing types the sheet path into the save dialog and accepts it once.
        Dismissing(Sub() Click(tasks, "Export"), sheet)
        Dim lines As String() = File.ReadAllLines(sheet)
        Assert.AreEqual(3, lines.Length, "header and two tasks")
        StringAssert.Contains(lines(1), "Crash on save")
        File.Delete(sheet)
        ' The save dialog is closed this time, and the file was deleted above, so its absence
        ' shows the cancelled export wrote nothing.
        Dismissing(Sub() Click(tasks, "Export"))
        Assert.IsFalse(File.Exists(sheet), "a cancelled second export writes nothing")
    End Sub

End Class
