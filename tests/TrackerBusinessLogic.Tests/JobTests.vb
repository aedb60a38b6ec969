Imports Microsoft.VisualStudio.TestTools.UnitTesting
Imports Tracker.BusinessLogic
Imports Tracker.Info

''' <summary>
''' One test per job group, each run in LAN mode (business logic -> data tier -> SQL Server stand-in) and in WS
''' mode (business logic -> proxy -> TrackerWS under the web host -> data tier). Names carry the mode, since
''' both runs share one database.
''' </summary>
<TestClass()> Public Class JobTests

    ''' <summary>
    ''' Saves through the business layer, then finds the issue by title among workspace 1's issues
    ''' (key "5"), since only the read gives the new IssueID. Titles carry the mode, so the LAN and
    ''' WS runs never find each other's issue. #1/1/1900# is how an unset date goes in and comes
    ''' back.
    ''' </summary>
    Private Shared Function NewIssue(ByVal title As String) As IssuesInfo
        Dim i As New IssuesInfo(0, 1, 4, 2, 3, 0, 1, 1, title, #1/1/1900#, Today, #1/1/1900#, #1/1/1900#, Now, 5, 0, "detail", "", 0, "", "", "", "", "", "", "")
        Dim bl As New Issues
        bl.Save(i)
        Return Array.Find(bl.GetIssuesByType("5", 1), Function(x) x.Title = title)
    End Function

    <DataTestMethod(), DataRow("LAN"), DataRow("WS")> Public Sub Companies(ByVal mode As String)
        ' UseMode switches the business layer between the data tier and the web service for the
        ' rest of this run.
        Setup.UseMode(mode)
        Dim bl As New Company
        Dim c As New CompanyInfo
        c.CompanyName = "Acme " & mode
        c.City = "Springfield"
        bl.Save(c)
        c = Array.Find(bl.GetCompany(), Function(x) x.CompanyName = "Acme " & mode)
        ' The stamp is kept from before the first update; after that update the stored stamp no
        ' longer matches it.
        Dim stale As Object = c.ChangeStamp
        c.City = "Shelbyville"
        bl.Save(c)
        Assert.AreEqual("Shelbyville", bl.GetCompany(c.CompanyID)(0).City)
        c.ChangeStamp = stale
        c.City = "Ogdenville"
        ' Saving with the stale stamp raises nothing, and the row simply keeps Shelbyville.
        bl.Save(c)
        c = bl.GetCompany(c.CompanyID)(0)
        Assert.AreEqual("Shelbyville", c.City, "a stale ChangeStamp leaves the row alone")
        ' The delete goes straight to the data tier in LAN mode and through the service proxy in
        ' WS mode, in both cases with the current stamp.
        If mode = "LAN" Then
            Call New Tracker.DataAccess.CompanyDB().Delete(c.CompanyID, CStr(c.ChangeStamp))
        Else
            Setup.Proxy().DeleteCompany(c.CompanyID, CStr(c.ChangeStamp))
        End If
        Assert.IsFalse(Array.Exists(bl.GetCompany(), Function(x) x.CompanyID = c.CompanyID))
    End Sub

    <DataTestMethod(), DataRow("LAN"), DataRow("WS")> Public Sub UsersAndRoles(ByVal mode As String)
        Setup.UseMode(mode)
        Dim roles As New Roles
        roles.Save(New RolesInfo(0, "Tester " & mode, ""))
        Dim r As RolesInfo = Array.Find(roles.GetRoles(), Function(x) x.RoleName = "Tester " & mode)
        ' Role 2 is the seeded Client role, the one the screen tests give the client user.
        Assert.AreEqual("Client", roles.GetRoles(2)(0).RoleName)
        roles.DeleteRole(r.RoleID, CStr(r.ChangeStamp))
        Assert.AreEqual(0, roles.GetRoles(r.RoleID).Length)

        Dim bl As New Users
        bl.Save(New UsersInfo(0, 1, "Ann", mode, "ann." & mode & "@tracker.example", "pw", Now, 2, 1, "", ""))
        Dim u As UsersInfo = Array.Find(bl.GetUsers(), Function(x) x.LastName = mode)
        ' GetUserByType keys are "0" by user ID, "1" by company and "2" by workspace. The password
        ' comes back as it was saved.
        Assert.AreEqual("pw", bl.GetUserByType("0", u.UserID)(0).Password)
        Assert.IsTrue(Array.Exists(bl.GetUserByType("1", 1), Function(x) x.UserID = u.UserID), "by company")
        Assert.IsTrue(Array.Exists(bl.GetUserByType("2", 1), Function(x) x.UserID = u.UserID), "by workspace")
        u.FirstName = "Anne"
        bl.Save(u)
        ' Re-read so that the delete gets the stamp written by the update.
        u = bl.GetUserByType("0", u.UserID)(0)
        Assert.AreEqual("Anne", u.FirstName)
        bl.DeleteUser(u.UserID, CStr(u.ChangeStamp))
        Assert.AreEqual(0, bl.GetUserByType("0", u.UserID).Length)
    End Sub

    <DataTestMethod(), DataRow("LAN"), DataRow("WS")> Public Sub WorkspacesStatusAndModules(ByVal mode As String)
        Setup.UseMode(mode)
        ' Status 1 is the seeded Active status.
        Assert.AreEqual("Active", New WorkspaceStatus().GetWorkspaceStatus(1)(0).Description)
        Dim statusBL As New WorkspaceStatus
        statusBL.Save(New WorkspaceStatusInfo(0, "Paused " & mode, Today, 1, ""))
        Dim st As WorkspaceStatusInfo = Array.Find(statusBL.GetWorkspaceStatus(), Function(x) x.Description = "Paused " & mode)

        Dim bl As New Workspaces
        bl.Save(New WorkspacesInfo(0, "Space " & mode, 1, Now, 1, st.WorkspaceStatusID, ""))
        Dim w As WorkspacesInfo = Array.Find(bl.GetWorkspaces(), Function(x) x.Description = "Space " & mode)
        ' The fresh status has only this workspace, so the first row returned by status (key "3")
        ' must be it.
        Assert.AreEqual(w.WorkspaceID, bl.GetWorkspaces("3", st.WorkspaceStatusID)(0).WorkspaceID, "by status")
        Assert.IsTrue(Array.Exists(bl.GetWorkspaces("1", 1), Function(x) x.WorkspaceID = w.WorkspaceID), "by company")

        Dim modules As New WorkspaceModules
        modules.Save(New WorkspaceModulesInfo(0, w.WorkspaceID, "Module " & mode, ""))
        ' The new workspace has no other modules, so index 0 is this one.
        Dim m As WorkspaceModulesInfo = modules.GetworkspaceModules(w.WorkspaceID)(0)
        Assert.AreEqual("Module " & mode, m.Description)
        Assert.IsTrue(modules.DeleteWorkspaceModules(m.WorkspaceModuleID, CStr(m.ChangeStamp)), "a delete reports success")
        Assert.AreEqual(0, modules.GetworkspaceModules(w.WorkspaceID).Length)

        w.Description = "Space 2 " & mode
        bl.Save(w)
        ' Re-read for the stamp written by the update, which the delete needs.
        w = bl.GetWorkspaces("0", w.WorkspaceID)(0)
        Assert.AreEqual("Space 2 " & mode, w.Description)
        ' The workspace is deleted before the status it still refers to.
        bl.DeleteWorkspace(w.WorkspaceID, CStr(w.ChangeStamp))
        statusBL.DeleteWorkspaceStatus(st.WorkspaceStatusID, CStr(st.ChangeStamp))
        Assert.AreEqual(0, bl.GetWorkspaces("0", w.WorkspaceID).Length)
        Assert.AreEqual(0, statusBL.GetWorkspaceStatus(st.WorkspaceStatusID).Length)
    End Sub

    <DataTestMethod(), DataRow("LAN"), DataRow("WS")> Public Sub IssuesByEachKey(ByVal mode As String)
        Setup.UseMode(mode)
        Dim bl As New Issues
        Dim i As IssuesInfo = NewIssue("Issue " & mode)
        Assert.AreEqual("Tasks", i.IssueTypeDescription)
        Assert.AreEqual("Not Started", i.IssueStatusDescription)
        Assert.AreEqual("Medium", i.IssuePriorityDescription)
        Assert.AreEqual("Tracker", i.FirstName)
        Assert.AreEqual(#1/1/1900#, i.DateStarted)
        ' Keys and IDs pair up by position: key "0" uses the issue's own ID, "1" uses 3, "2" uses
        ' 2, "3" uses 4 and "4" uses 1. The issue must turn up under every key.
        For Each key As String In New String() {"0", "1", "2", "3", "4"}
            Dim id As Integer = New Integer() {i.IssueID, 3, 2, 4, 1}(CInt(key))
            Assert.IsTrue(Array.Exists(bl.GetIssuesByType(key, id), Function(x) x.IssueID = i.IssueID), "key " & key)
        Next
        ' Only the status changes; the dates still hold #1/1/1900#.
        i.StatusID = 1
        bl.Save(i)
        ' Checked with plain SQL against the table, because a read through the business layer
        ' would show #1/1/1900# for NULL as well.
        Using c As New Data.SqlClient.SqlConnection(Tracker.DataAccess.ConnectionSettings.cnString), cmd As New Data.SqlClient.SqlCommand("SELECT COUNT(*) FROM Issues WHERE IssueID = @IssueID AND DateStarted IS NULL", c)
            cmd.Parameters.AddWithValue("@IssueID", i.IssueID)
            c.Open()
            Assert.AreEqual(1, CInt(cmd.ExecuteScalar()), "an update keeps a null date null")
        End Using
        i = bl.GetIssuesByType("0", i.IssueID)(0)
        ' Status 1 reads back as Working On.
        Assert.AreEqual("Working On", i.IssueStatusDescription)
        Assert.IsTrue(Array.Exists(bl.GetIssues(), Function(x) x.IssueID = i.IssueID))
        Assert.IsTrue(bl.DeleteIssue(i.IssueID, CStr(i.ChangeStamp)), "a delete reports success")
        Assert.AreEqual(0, bl.GetIssuesByType("0", i.IssueID).Length)
    End Sub

    <DataTestMethod(), DataRow("LAN"), DataRow("WS")> Public Sub IssueTypesStatusAndPriorities(ByVal mode As String)
        Setup.UseMode(mode)
        Dim types As New IssueType
        ' The seeded rows are type 1 Bug, status 5 Completed and priority 1 Critical.
        Assert.AreEqual("Bug", types.GetIssueType(1)(0).Description)
        types.Save(New IssueTypeInfo(0, "Chore " & mode, ""))
        Dim t As IssueTypeInfo = Array.Find(types.GetIssueType(), Function(x) x.Description = "Chore " & mode)
        types.DeleteIssueType(t.IssueTypeID, CStr(t.ChangeStamp))
        Assert.AreEqual(0, types.GetIssueType(t.IssueTypeID).Length)

        Dim status As New IssueStatus
        Assert.AreEqual("Completed", status.GetIssueStatus(5)(0).Description)
        status.Save(New IssueStatusInfo(0, "Parked " & mode, ""))
        Dim s As IssueStatusInfo = Array.Find(status.GetIssueStatus(), Function(x) x.Description = "Parked " & mode)
        ' The status is renamed once before the delete, so an update is covered too.
        s.Description = "Shelved " & mode
        status.Save(s)
        s = status.GetIssueStatus(s.IssueStatusID)(0)
        Assert.AreEqual("Shelved " & mode, s.Description)
        status.DeleteIssueStatus(s.IssueStatusID, CStr(s.ChangeStamp))
        Assert.AreEqual(0, status.GetIssueStatus(s.IssueStatusID).Length)

        Dim priorities As New IssuePriority
        Assert.AreEqual("Critical", priorities.GetIssuePriority(1)(0).Description)
        priorities.Save(New IssuePriorityInfo(0, "Someday " & mode, ""))
        Dim p As IssuePriorityInfo = Array.Find(priorities.GetIssuePriority(), Function(x) x.Description = "Someday " & mode)
        priorities.DeleteIssuePriority(p.IssuePriorityID, CStr(p.ChangeStamp))
        Assert.AreEqual(0, priorities.GetIssuePriority(p.IssuePriorityID).Length)
    End Sub

    <DataTestMethod(), DataRow("LAN"), DataRow("WS")> Public Sub AttachmentsAndHistory(ByVal mode As String)
        Setup.UseMode(mode)
        Dim i As IssuesInfo = NewIssue("Attach " & mode)
        Dim files As New IssueAttachments
        files.Save(New IssueAttachmentsInfo(0, i.IssueID, "notes.txt", "/tmp/notes.txt", Now, 1, ""))
        Dim a As IssueAttachmentsInfo = files.GetIssueAttachmentsByIssue(i.IssueID)(0)
        Assert.AreEqual("/tmp/notes.txt", a.FilePath)
        Assert.IsTrue(Array.Exists(files.GetIssueAttachmentsByWorkspace(1), Function(x) x.IssueAttachmentID = a.IssueAttachmentID))
        ' Attachments are deleted with an empty stamp.
        files.DeleteIssueAttachment(a.IssueAttachmentID, "")
        Assert.AreEqual(0, files.GetIssueAttachment(a.IssueAttachmentID).Length)

        Dim history As New History
        history.Save(New HistoryInfo(0, i.IssueID, "opened " & mode, Now, 1, ""))
        Dim h As HistoryInfo = history.GetHistoryByIssue(i.IssueID)(0)
        Assert.AreEqual("opened " & mode, h.Description)
        ' History is found by issue, by workspace 1 and by user 1, the IDs it was saved with.
        Assert.IsTrue(Array.Exists(history.GetHistoryByWorkspace(1), Function(x) x.HistoryID = h.HistoryID))
        Assert.IsTrue(Array.Exists(history.GetHistoryByUser(1), Function(x) x.HistoryID = h.HistoryID))
        history.DeleteHistory(h.HistoryID, CStr(h.ChangeStamp))
        Assert.AreEqual(0, history.GetHistory(h.HistoryID).Length)
    End Sub

    <DataTestMethod(), DataRow("LAN"), DataRow("WS")> Public Sub TimesheetsDropdownsAndReports(ByVal mode As String)
        Setup.UseMode(mode)
        Dim i As IssuesInfo = NewIssue("Timed " & mode)
        Dim bl As New Timesheet
        ' An unapproved (False) timesheet of 3 hours by user 1 on the new issue.
        bl.Save(New TimesheetInfo(0, 1, i.IssueID, "worked " & mode, 3, Today, Now, 1, False, ""))
        ' Key "1" reads timesheets by issue, "3" by workspace, and "5" with 0 must list this one
        ' as unapproved.
        Dim t As TimesheetInfo = bl.GetTimesheet("1", i.IssueID)(0)
        Assert.AreEqual(3, t.Hours)
        Assert.IsTrue(Array.Exists(bl.GetTimesheet("3", 1), Function(x) x.TimesheetID = t.TimesheetID), "by workspace")
        Assert.IsTrue(Array.Exists(bl.GetTimesheet("5", 0), Function(x) x.TimesheetID = t.TimesheetID), "unapproved")

        ' A client user (role 2) of company 1 is added so that the dropdowns can be checked to
        ' leave it out.
        Call New Users().Save(New UsersInfo(0, 1, "Client", mode, "client." & mode & "@tracker.example", "pw", Now, 2, 0, "", ""))
        ' The dropdowns for workspace 1 carry the lookup lists and the assignable users. The
        ' counts expect no extra types, statuses or priorities, since the tests above delete the
        ' ones they add.
        Dim d As DropDownsInfo = New Dropdowns().GetDropdowns(1)(0)
        Assert.AreEqual(4, d.IssueTypes.Length)
        Assert.AreEqual(5, d.IssueStatus.Length)
        Assert.AreEqual(4, d.IssuePriorities.Length)
        Assert.IsTrue(Array.Exists(d.UsersInfo, Function(x) x.Email = "trackeradmin@tracker.example"))
        Assert.IsFalse(Array.Exists(d.UsersInfo, Function(x) x.LastName = mode), "clients are not offered as assignees")

        ' Every report must return rows with exactly two columns.
        For Each report As String In New String() {"Report_HoursByUser", "Report_HoursByMonth", "Report_HoursByWorkspace", "Report_TasksByUser", "Report_TypeOfTasks"}
            Dim table As DataTable = New Reports().GetReport(report).Tables(0)
            Assert.IsTrue(table.Rows.Count > 0 AndAlso table.Columns.Count = 2, report)
        Next
        ' Deleted with an empty stamp, as the attachments are.
        bl.DeleteTimesheet(t.TimesheetID, "")
        Assert.AreEqual(0, bl.GetTimesheet("0", t.TimesheetID).Length)
    End Sub
End Class
