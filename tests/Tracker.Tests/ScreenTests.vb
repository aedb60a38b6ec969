Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualStudio.TestTools.UnitTesting
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinSchedule
Imports Tracker.BusinessLogic

''' <summary>
''' The other screens, on the workspace "Web" (a module, a support user's task and timesheet, a client), opened from
''' the main form's tree; their modal dialogs are filled and closed by Dialog.
''' </summary>
Partial Public Class ClientTests
    Private Shared WebID As Integer

    ''' <summary>
    ''' Inserts in two batches because the second needs the new workspace's ID. The first batch adds
    ''' the workspace and two users. The second adds a module, an issue assigned to the support user
    ''' and five hours of timesheet on that issue, which are the hours the Reports test reads back
    ''' for that user.
    ''' </summary>
    Private Shared Sub WebSeed()
        If WebID = 0 Then
            Run("Tracker", "INSERT INTO Workspaces (Description, CompanyID, WorkspaceStatusID) VALUES ('Web', 1, 1) " &
                "INSERT INTO Users (CompanyID, FirstName, LastName, Email, Password, RoleID) VALUES (1, 'Sam', 'Support', 'sam@tracker.example', 'pw', 1) " &
                "INSERT INTO Users (CompanyID, FirstName, LastName, Email, Password, RoleID) VALUES (1, 'Carol', 'Client', 'carol@client.example', 'pw', 2)")
            ' If no workspace is described as Web, Array.Find returns Nothing and reading
            ' WorkspaceID throws.
            WebID = Array.Find(New Workspaces().GetWorkspaces(), Function(w) w.Description = "Web").WorkspaceID
            ' The issue takes the newest module, which is the one inserted just before it in this
            ' batch, and its assignee comes from the user row. The timesheet then copies
            ' AssignedTo and IssueID from the issue, so the hours are logged by that same user.
            Run("Tracker", "INSERT INTO WorkspaceModules (workspaceID, Description) VALUES (@p0, 'Pages') " &
                "INSERT INTO Issues (WorkspaceID, TypeID, StatusID, PriorityID, ProductModuleID, AssignedTo, Title, DateDue) SELECT @p0, 4, 1, 4, (SELECT MAX(workspaceModuleID) FROM WorkspaceModules), UserID, 'Site map', '2026-12-24' FROM Users WHERE Email = 'sam@tracker.example' " &
                "INSERT INTO Timesheet (UserID, IssueID, Notes, Hours, DateWorkedOn) SELECT AssignedTo, IssueID, 'Drafted', 5, '2026-12-02' FROM Issues WHERE Title = 'Site map'", WebID)
        End If
    End Sub

    ''' <summary>
    ''' Returned as a String because explorer bar item keys are strings; if no user has the email,
    ''' Array.Find gives Nothing and this throws.
    ''' </summary>
    Private Shared Function UserID(ByVal email As String) As String
        Return Array.Find(New Users().GetUsers(), Function(u) u.Email = email).UserID
    End Function

    ''' <summary>Logs in and opens a section of "Web"; the side panes load too, as on a first choice.</summary>
    Private Shared Function Open(ByVal section As String) As Form
        WebSeed()
        Login()
        Dim main As Form = Nothing
        ' If several MainForm instances are open, the last one in OpenForms is used.
        For Each f As Form In Application.OpenForms
            If TypeOf f Is Tracker.MainForm Then main = f
        Next
        ' App.CurrentWorkspaceID is reset to 0 through reflection, so choosing the node below
        ' counts as a change of workspace even when an earlier test left Web selected.
        GetType(Tracker.MainForm).Assembly.GetType("Tracker.App").GetProperty("CurrentWorkspaceID").SetValue(Nothing, 0, Nothing)
        Dim tree As Infragistics.Win.UltraWinTree.UltraTree = Member(main, "MainMenu")
        ' Node keys are ID~Description~CompanyID~Section. With a WebID of 7, the Tasks node is
        ' "7~Web~1~Tasks", the 1 being the company Web was inserted with.
        tree.ActiveNode = tree.GetNodeByKey(WebID & "~Web~1~" & section)
        Loaded(main)
        ' Once the side panes are bound, the active MDI child is the form opened for the section.
        Return main.ActiveMdiChild
    End Function

    <TestMethod()> Public Sub SidePanesFollowTheChosenWorkspace()
        ' Every insert takes MAX of the key just created, so the workspace, user, issue and
        ' attachment all belong to the new company rather than to company 1.
        Run("Tracker", "INSERT INTO Company (CompanyName) VALUES ('Other') " &
            "INSERT INTO Workspaces (Description, CompanyID, WorkspaceStatusID) SELECT 'Other', MAX(CompanyID), 1 FROM Company " &
            "INSERT INTO Users (CompanyID, FirstName, LastName, Email, Password, RoleID) SELECT MAX(CompanyID), 'Olga', 'Other', 'olga@other.example', 'pw', 1 FROM Company " &
            "INSERT INTO Issues (WorkspaceID, TypeID, StatusID, PriorityID, Title) SELECT MAX(WorkspaceID), 4, 1, 4, 'Kickoff' FROM Workspaces " &
            "INSERT INTO IssueAttachments (IssueID, FileName, FilePath) SELECT MAX(IssueID), 'Minutes', '/tmp/minutes.txt' FROM Issues")
        Dim other As Tracker.Info.WorkspacesInfo = Array.Find(New Workspaces().GetWorkspaces(), Function(w) w.Description = "Other")
        Dim main As Form = Open("Tasks").MdiParent
        Dim tree As Infragistics.Win.UltraWinTree.UltraTree = Member(main, "MainMenu")
        Dim contacts As Infragistics.Win.UltraWinTree.UltraTree = Member(main, "HotContactsTree")
        Dim attachments As UltraGrid = Member(main, "AttachmentsGrid")
        ' Web's own panes must be filled first, so a Web load still in flight cannot replace the
        ' Other data after the check below.
        WaitFor(Function() attachments.DataSource IsNot Nothing AndAlso contacts.Nodes.Count > 0)
        ' The key carries the other company's ID in third place, since Other does not belong to
        ' company 1.
        tree.ActiveNode = tree.GetNodeByKey(other.WorkspaceID & "~Other~" & other.CompanyID & "~Contacts")
        Loaded(main)
        ' Only the new company's one user and the new issue's one attachment may show, which
        ' proves the panes reloaded for Other instead of keeping Web's rows.
        WaitFor(Function() contacts.Nodes.Count = 1 AndAlso contacts.Nodes(0).Text = "Olga Other" AndAlso attachments.Rows.Count = 1)
        Assert.AreEqual("Minutes", attachments.Rows(0).Cells("FileName").Text)
    End Sub

    ''' <summary>With the database out of reach (a closed port), each load shows its error. The loads run one at a
    ''' time, as Mono's WinForms may fail when message boxes open on several threads at once.</summary>
    <TestMethod()> Public Sub LoadsThatFailAreShownAndTheProgramGoesOn()
        Dim timeline As Form = Open("Timeline")
        Dim bar As UltraExplorerBar = Member(timeline, "UsersExplorerBar")
        Dim main As Tracker.MainForm = CType(timeline.MdiParent, Tracker.MainForm)
        Dim tree As Infragistics.Win.UltraWinTree.UltraTree = Member(main, "MainMenu")
        ' Choosing a node makes its form the active MDI child, which the casts below depend on;
        ' all three forms stay open for the loads.
        tree.ActiveNode = tree.GetNodeByKey(WebID & "~Web~1~Tasks")
        Dim tasks As Tracker.TasksMain = CType(main.ActiveMdiChild, Tracker.TasksMain)
        tree.ActiveNode = tree.GetNodeByKey(WebID & "~Web~1~Contacts")
        Dim contacts As Tracker.ContactsMain = CType(main.ActiveMdiChild, Tracker.ContactsMain)
        ' Every form must have loaded once while the database was reachable, so the messages
        ' counted later come only from the loads run below.
        WaitFor(Function() CType(Member(tasks, "TasksGrid"), DataGridView).Rows.Count > 0 AndAlso
                    CType(Member(contacts, "ContactsGrid"), UltraGrid).Rows.Count > 0 AndAlso Member(contacts, "top1").Text <> "")
        Dim config As String = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
        ' Port 1 on the loopback address is not reached, as TestsTheServerConnection also expects,
        ' and the two-second timeout makes each load fail quickly.
        Setup.SetCn(config, "uid=trackeradmin;pwd=trackeradmin;database=Tracker;Connect Timeout=2;server=127.0.0.1,1")
        Try
            For Each load As Action In New Action() {Sub() Handle(timeline, "UsersExplorerBar_ItemClick", bar, New ItemEventArgs(bar.Groups(0).Items(0))),
                    AddressOf main.LoadContacts, AddressOf main.StartLoadingAttachments, AddressOf tasks.StartLoading,
                    AddressOf contacts.StartLoading, AddressOf contacts.StartLoadingCompanies}
                ' Each load gets three seconds of message pumping, longer than the two-second
                ' timeout, so its error box can open and be counted before the next load starts.
                Dim said As List(Of String) = Dismissing(Sub()
                                                             load()
                                                             Dim until As DateTime = DateTime.Now.AddSeconds(3)
                                                             Do Until DateTime.Now > until
                                                                 Application.DoEvents()
                                                                 Threading.Thread.Sleep(50)
                                                             Loop
                                                         End Sub)
                ' The assertion message names the method of the load that was run.
                Assert.AreEqual(1, said.Count, "one message for load " & load.Method.Name)
            Next
        Finally
            ' Restored in Finally so that a failed assertion does not leave later tests pointed at
            ' the closed port.
            Setup.SetCn(config, "uid=trackeradmin;pwd=trackeradmin;database=Tracker;server=" & Setup.SqlServer)
        End Try
        Assert.IsFalse(main.IsDisposed, "the program goes on")
        ' The timeline's cursor must be back to the default after its load failed.
        Assert.AreEqual(Cursors.Default, timeline.Cursor)
    End Sub

    ''' <summary>Waits until the Timesheets pane has bound its data (its loading thread then is done).</summary>
    Private Shared Function Loaded(ByVal main As Form) As Control
        ' The pane hosts one control that is replaced on each reload, so a caller can compare the
        ' returned control with an earlier one to detect a reload.
        Dim panel As Control = Member(main, "panelTimesheets")
        WaitFor(Function() panel.Controls.Count > 0 AndAlso Member(panel.Controls(0), "TimesheetsGrid").DataSource IsNot Nothing)
        Return panel.Controls(0)
    End Function

    Private Shared Sub Handle(ByVal target As Object, ByVal handler As String, ByVal ParamArray args() As Object)
        ' Only non-public instance methods are found. A name that does not exist makes GetMethod
        ' return Nothing and Invoke throw, and an exception inside the handler arrives wrapped in
        ' a TargetInvocationException.
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Sub

    ''' <summary>Focuses each field and enters its value (the binding takes it when the focus moves on).</summary>
    Private Shared Sub Enter(ByVal form As Control, ByVal ParamArray fields() As Object)
        ' fields holds name and value pairs; for example ("Hours", "7") runs once with i = 0. An
        ' odd count makes fields(i + 1) fail.
        For i As Integer = 0 To fields.Length - 1 Step 2
            Dim c As Object = Member(form, fields(i))
            ' c is an Object, so these calls are late-bound. The focus moves before the value is
            ' set, which makes the previous field lose the focus and commit its value.
            c.Focus()
            ' Combos get an ID through Value, check boxes a Boolean through Checked, and every
            ' other control its Text.
            If TypeOf c Is UltraCombo Then c.Value = fields(i + 1) Else If TypeOf c Is CheckBox Then c.Checked = fields(i + 1) Else c.Text = fields(i + 1)
        Next
    End Sub

    Private Shared Sub Save(ByVal form As Form, ByVal ParamArray fields() As Object)
        Enter(form, fields)
        Click(form, "Save and Close")
    End Sub

    ''' <summary>
    ''' Runs show, which opens a modal dialog; act runs on it, then it is closed. Boxes opened meanwhile get reply in their
    ''' text box and are accepted.
    ''' </summary>
    Private Shared Function Dialog(ByVal show As Action, Optional ByVal act As Action(Of Form) = Nothing, Optional ByVal reply As String = "") As Form
        ' shown is the first modal form found. failure carries an exception raised by act out of
        ' the posted call, so it can be rethrown after show returns.
        Dim shown As Form = Nothing
        Dim failure As Exception = Nothing
        ' This is the Windows Forms timer, so its ticks run on the UI thread inside the modal loop
        ' that show starts, checking for modal forms every 200 ms.
        Dim timer As New Timer
        timer.Interval = 200
        AddHandler timer.Tick,
            Sub()
                ' A copy of OpenForms is walked, since closing a form during the walk would change
                ' the collection.
                For Each f As Form In New ArrayList(Application.OpenForms)
                    ' shown is skipped on later ticks while its posted work is still pending, so
                    ' it is never handled twice.
                    If f.IsDisposed OrElse Not f.Visible OrElse Not f.Modal OrElse f Is shown Then Continue For
                    If shown Is Nothing Then
                        shown = f
                        ' act is posted rather than run inside the tick. It therefore runs after
                        ' the tick returns, and the timer stays free to answer any box that act
                        ' opens.
                        f.BeginInvoke(New MethodInvoker(
                            Sub()
                                Try
                                    If act IsNot Nothing Then act(f)
                                Catch ex As Exception
                                    ' Keeping the exception stops it from escaping into the
                                    ' message loop.
                                    failure = ex
                                End Try
                                If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                ' If Close left the form open, for example because a closing
                                ' handler cancelled it, Dispose removes it so that show can
                                ' return.
                                If Not f.IsDisposed AndAlso f.Visible Then f.Dispose()
                            End Sub))
                    Else
                        ' Any further modal form, such as a box opened by act, gets reply in its
                        ' top-level text boxes and is accepted, or closed when it has no accept
                        ' button.
                        For Each c As Control In f.Controls
                            If TypeOf c Is TextBox Then c.Text = reply
                        Next
                        If f.AcceptButton IsNot Nothing Then f.AcceptButton.PerformClick() Else f.Close()
                    End If
                Next
            End Sub
        timer.Start()
        ' show blocks until the dialog is gone. If show opens no modal form, nothing is handled
        ' and Nothing is returned.
        show()
        timer.Dispose()
        ' Rethrowing here makes a failed assertion inside act fail the test.
        If failure IsNot Nothing Then Throw failure
        Return shown
    End Function

    <TestMethod()> Public Sub ContactsShowTheUsersAsCardsAndEditTheCompanyAndAUser()
        Dim contacts As Form = Open("Contacts")
        Dim grid As UltraGrid = Member(contacts, "ContactsGrid")
        ' At least three rows, the two seeded users among them. The top1 header starts with the
        ' company name once the company has loaded.
        WaitFor(Function() grid.Rows.Count >= 3 AndAlso Member(contacts, "top1").Text.StartsWith("Tracker"))
        Assert.IsTrue(grid.DisplayLayout.Bands(0).CardView)
        ' The company dialog saves the address, and afterwards both the database row and the top2
        ' header must show it.
        Dim company As Form = Dialog(Sub() Member(contacts, "EditCompanyBtn").PerformClick(), Sub(f) Save(f, "Address", "1 Main St", "City", "Springfield"))
        Assert.IsInstanceOfType(company, GetType(Tracker.CompanyDetails))
        Assert.AreEqual("1 Main St", New Company().GetCompany(1)(0).Address)
        WaitFor(Function() Member(contacts, "top2").Text.Contains("1 Main St"))
        ' The support user's row is made active, because the double-click handler opens the active
        ' row's user.
        For Each row As UltraGridRow In grid.Rows
            If row.Cells("Email").Text = "sam@tracker.example" Then grid.ActiveRow = row
        Next
        ' With no act, Dialog only closes the user form; its fields are still read afterwards.
        Dim user As Form = Dialog(Sub() Handle(contacts, "ContactsGrid_DoubleClick", grid, EventArgs.Empty))
        Assert.AreEqual("Support", Member(user, "LastName").Text)
    End Sub

    <TestMethod()> Public Sub NewContactIsSavedWithItsRoleAndHotContact()
        Dim contacts As Form = Open("Contacts")
        ' The combos take IDs, company 1 and role 1, and the check box a Boolean.
        Dialog(Sub() Click(contacts, "NewUser"), Sub(f) Save(f, "CompanyNameCombo", 1, "RoleCombo", 1, "FirstName", "Dana", "LastName", "Desk",
                                                             "EmailAddress", "dana@tracker.example", "Password", "pw", "HotContact", True))
        ' Read back by workspace (key "2") for Web; a ticked HotContact is stored as 1.
        Dim dana As Tracker.Info.UsersInfo = Array.Find(New Users().GetUserByType("2", WebID), Function(u) u.Email = "dana@tracker.example")
        Assert.AreEqual(1, dana.RoleID)
        Assert.AreEqual(1, dana.HotContact)
    End Sub

    <TestMethod()> Public Sub TimelineListsTheUsersFiltersTheirTasksAndOpensOne()
        Dim timeline As Form = Open("Timeline")
        Dim bar As UltraExplorerBar = Member(timeline, "UsersExplorerBar")
        ' Item keys are user IDs as strings, which is why UserID returns a String.
        Dim items As New Dictionary(Of String, Object)
        For i As Integer = 0 To bar.Groups(0).Items.Count - 1
            items(bar.Groups(0).Items(i).Key) = bar.Groups(0).Items(i)
        Next
        Assert.IsFalse(items.ContainsKey(UserID("carol@client.example")), "clients are left out")
        ' Item "1" is user 1. Every appointment shown for that user must be an issue, looked up by
        ' ID with key "0", that is assigned to user 1.
        Handle(timeline, "UsersExplorerBar_ItemClick", bar, New ItemEventArgs(items("1")))
        For Each a As Appointment In Member(timeline, "CalendarInfo").Appointments
            Assert.AreEqual(1, New Issues().GetIssuesByType("0", a.DataKey)(0).AssignedTo)
        Next
        ' The support user has only the seeded issue, so the month view must list exactly one
        ' item, and double-clicking it opens that issue.
        Handle(timeline, "UsersExplorerBar_ItemClick", bar, New ItemEventArgs(items(UserID("sam@tracker.example"))))
        Dim view As ListView = Member(timeline, "MonthView")
        Assert.AreEqual(1, view.Items.Count)
        view.Items(0).Selected = True
        Assert.AreEqual("Site map", Member(Dialog(Sub() Handle(view, "OnDoubleClick", EventArgs.Empty)), "Title").Text)
    End Sub

    <TestMethod()> Public Sub ReportsChartEachReportInTheChosenStyle()
        Dim reports As Form = Open("Reports")
        Dim combo As ComboBox = Member(reports, "ReportsCombo")
        ' _ds is private, so the report data is read through reflection after each selection.
        Dim data As FieldInfo = reports.GetType().GetField("_ds", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Walking backwards ends on index 0, whose table the next assertion reads.
        For i As Integer = combo.Items.Count - 1 To 0 Step -1
            combo.SelectedIndex = i
            Assert.IsTrue(data.GetValue(reports).Tables(0).Rows.Count > 0, combo.Text)
        Next
        ' Five hours is the seeded timesheet of the support user.
        Assert.AreEqual(5, data.GetValue(reports).Tables(0).Select("UserName = 'Sam'")(0)("Hours"))
        ' Index 1 of the type combo is the pie chart style.
        CType(Member(reports, "RptTypeCombo"), ComboBox).SelectedIndex = 1
        Assert.AreEqual(Infragistics.UltraChart.Shared.Styles.ChartType.PieChart, Member(reports, "rptChart").ChartType)
    End Sub

    <TestMethod()> Public Sub TimesheetPaneOpensTheRightFormsAndSavesATimesheet()
        Dim main As Form = Open("Contacts").MdiParent
        Dim pane As Control = Loaded(main)
        Dim grid As UltraGrid = Member(pane, "TimesheetsGrid")
        Dim rows As New Dictionary(Of String, UltraGridRow)
        WaitFor(Function() CType(grid, DataGridView).Rows.Count > 3)
        ' Each displayed row's Tag holds its grid row, and the dictionary keeps one row per band
        ' key, the last one seen.
        For Each shown As DataGridViewRow In CType(grid, DataGridView).Rows
            rows(shown.Tag.Band.Key) = shown.Tag
        Next
        grid.ActiveRow = rows("UsersTimesheet")
        ' A row of the UsersTimesheet band opens the task, while a TimesheetIssues row opens the
        ' timesheet itself.
        Assert.IsInstanceOfType(Dialog(Sub() Handle(pane, "TimesheetsGrid_DoubleClick", grid, EventArgs.Empty)), GetType(Tracker.TaskDetails))
        grid.ActiveRow = rows("TimesheetIssues")
        Dim sheet As Form = Dialog(Sub() Handle(pane, "TimesheetsGrid_DoubleClick", grid, EventArgs.Empty), Sub(f) Save(f, "Hours", "7"))
        Assert.IsInstanceOfType(sheet, GetType(Tracker.TimesheetDetails))
        ' Saving replaces the pane's control, so the new Loaded result differs from pane.
        Assert.AreNotSame(pane, Loaded(main), "the pane reloads")
        ' Key "0" looks the timesheet up by its own ID.
        Assert.AreEqual(7, New Timesheet().GetTimesheet("0", rows("TimesheetIssues").Cells("TimesheetID").Value)(0).Hours)
    End Sub

    <TestMethod()> Public Sub NewWorkspaceIsSavedAndLoadsByItsID()
        Dim main As Form = Open("Contacts").MdiParent
        ' The new workspace is saved through the dialog with company 1 and status 2.
        Dialog(Sub() Click(main, "NewWorkspace"), Sub(f) Save(f, "CompanyNameCombo", 1, "StatusCombo", 2, "Description", "Website"))
        ' Setting WorkspaceID before ShowDialog makes the form load that workspace.
        Dim details As New Tracker.WorkspaceDetails
        details.WorkspaceID = Array.Find(New Workspaces().GetWorkspaces(), Function(w) w.Description = "Website").WorkspaceID
        Dialog(Sub() details.ShowDialog())
        Assert.AreEqual("Website", Member(details, "Description").Text)
        Assert.AreEqual(2, Member(details, "StatusCombo").Value)
    End Sub

    ''' <summary>Adds the module "Checkout" (the input box's reply) to "Web" and closes "Web" (status 3).</summary>
    Private Shared Sub AdminPages(ByVal admin As Form)
        ' The first tab hosts the module page and the second the workspace list; each page is the
        ' first control of its tab.
        Dim tabs As TabControl = admin.Controls(0)
        Dim modules As Control = tabs.TabPages(0).Controls(0)
        Member(modules, "WorkspacesCombo").Value = WebID
        ' AddNewBtn opens an input box that Dialog answers with its reply, so Web gains a second
        ' module after the seeded Pages.
        Member(modules, "AddNewBtn").PerformClick()
        Assert.AreEqual(2, CType(Member(modules, "ModulesGrid"), UltraGrid).Rows.Count)
        tabs.SelectedIndex = 1
        Dim lists As Control = tabs.TabPages(1).Controls(0)
        Dim grid As UltraGrid = Member(lists, "workspacesGrid")
        For Each row As UltraGridRow In grid.Rows
            If row.Cells("Description").Text = "Web" Then grid.ActiveRow = row
        Next
        ' Status 3 goes through the same focus-then-set path as the fields in the dialogs.
        Enter(lists, "StatusCombo", 3)
        ' PerformClick does not move the focus, so the button is focused first and the combo
        ' commits its value.
        Member(lists, "SaveBtn").Focus()
        Member(lists, "SaveBtn").PerformClick()
    End Sub

    <TestMethod()> Public Sub OptionsHostTheAdminPagesThatAddAModuleAndSaveAWorkspace()
        Dim main As Form = Open("Contacts").MdiParent
        ' Checkout is the reply given to the input box that AdminPages opens.
        Dim admin As Form = Dialog(Sub() Click(main, "Options"), AddressOf AdminPages, "Checkout")
        Assert.AreEqual(7, CType(admin.Controls(0), TabControl).TabPages.Count)
        ' Index 1 is the module added after the seeded Pages.
        Assert.AreEqual("Checkout", New WorkspaceModules().GetworkspaceModules(WebID)(1).Description)
        Assert.AreEqual(3, New Workspaces().GetWorkspaces("0", WebID)(0).WorkspaceStatusID)
    End Sub

    <TestMethod()> Public Sub ToolbarKeysOpenAboutAddATimesheetAndClose()
        Dim reports As Form = Open("Reports")
        Assert.IsInstanceOfType(Dialog(Sub() Click(reports, "About Tracker ...")), GetType(Tracker.About))
        ' Key "5" lists Web's issues, and the first one is used.
        Dim issue As Integer = New Issues().GetIssuesByType("5", WebID)(0).IssueID
        Dialog(Sub() Click(reports, "NewTimesheet"), Sub(f) Save(f, "UserCombo", 1, "IssueCombo", issue, "Hours", "2", "Notes", "Reviewed"))
        ' Key "3" lists timesheets by workspace.
        Assert.IsNotNull(Array.Find(New Timesheet().GetTimesheet("3", WebID), Function(t) t.Notes = "Reviewed" AndAlso t.UserID = 1))
        Click(reports, "Close")
        ' The Close key disposes the reports form.
        Assert.IsTrue(reports.IsDisposed)
    End Sub
End Class
