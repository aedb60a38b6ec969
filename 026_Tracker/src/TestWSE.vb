' A test form that loads a list of issues on a background thread, binds it to a grid and a text
' editor, and has buttons that fill storage with random issues, attachments and timesheet entries.
' Button1 starts a worker running QueryDataBase, which calls GetIssuesByType with the Workspace
' list type and 2, stores the result in shownIssues, and posts DataBindToDataGrid back to the UI
' thread with BeginInvoke. Button2 reads that same array, so it does nothing until a query has
' finished. The seeding handlers build info objects in nested loops and pass them one at a time to
' the business-logic Save methods, mixing VB's Rnd with the shared seedRandom field.
Option Strict On
Imports Tracker.Info
Imports Tracker.BusinessLogic
Imports Microsoft.Web.Services

Namespace Tracker
Public Class TestWSE
    Inherits System.Windows.Forms.Form


#Region "Non-designer Code"
    'Declarations

    Private issuesLogic As New Issues
    ''' <summary>
    ''' Written on the worker thread by QueryDataBase and read on the UI thread by
    ''' DataBindToDataGrid and Button2; it stays Nothing until the first query completes.
    ''' </summary>
    Private shownIssues As IssuesInfo()
    ''' <summary>
    ''' One Random instance shared by every seeding handler. Next(a, b) returns a to b-1, so the
    ''' upper bound itself is never produced.
    ''' </summary>
    Private seedRandom As New Random

    Private UpdateThread As System.Threading.Thread
    ''' <summary>
    ''' Created once and reused for each new thread that Button1 starts.
    ''' </summary>
    Private UpdateThreadStart As New System.Threading.ThreadStart(AddressOf QueryDataBase)
    ''' <summary>
    ''' A MethodInvoker delegate that BeginInvoke can queue so the binding runs on the UI thread.
    ''' </summary>
    Private CallDataBindToDataGrid As New MethodInvoker(AddressOf DataBindToDataGrid)
    ''' <summary>
    ''' Because the field is WithEvents, each new assignment detaches the Handles methods from the
    ''' old manager and attaches them to the new one.
    ''' </summary>
    Private WithEvents myCurrencyManager As System.Windows.Forms.CurrencyManager
#End Region


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            UpdateThread = New System.Threading.Thread(UpdateThreadStart)
            ' A background thread does not keep the process alive, so an unfinished query cannot
            ' stop the application from exiting.
            UpdateThread.IsBackground = True
            UpdateThread.Name = "UpdateThread"
            ' Start returns at once, so this Try only catches failures in creating or starting the
            ' thread. Errors from the query itself are caught inside QueryDataBase.
            UpdateThread.Start()
        Catch ex As Exception
            App.ShowError(ex)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim obj As IssuesInfo
        ' GetValue(1) is the second element, so nothing is shown until Button1's query has brought
        ' at least two issues.
        If shownIssues Is Nothing OrElse shownIssues.Length < 2 Then Exit Sub
        obj = CType(shownIssues.GetValue(1), IssuesInfo)
        MsgBox(obj.Detail)
        ' obj is the same array element the grid is bound to, so Save receives the object as the
        ' grid currently holds it.
        issuesLogic.Save(obj)
    End Sub

    Public Sub DataBindToDataGrid()
        'bind to dataset
        myCurrencyManager = CType(Me.BindingContext(shownIssues), CurrencyManager)
        ' A repeat query would otherwise add a second binding to the same Text property, which
        ' WinForms rejects with an exception.
        If UltraTextEditor1.DataBindings.Count > 0 Then UltraTextEditor1.DataBindings.Clear()
        UltraTextEditor1.DataBindings.Add("Text", shownIssues, "Title")

        UltraGrid1.DataSource = shownIssues
        MsgBox("done")
    End Sub

    Public Sub QueryDataBase()
        ' This runs on the worker thread. shownIssues is assigned before the binding is posted,
        ' so DataBindToDataGrid sees the new array.
        Try
            shownIssues = issuesLogic.GetIssuesByType(CStr(IssuesTypeList.Workspace), 2)
            ' BeginInvoke queues the binding on the UI thread and does not wait, because controls
            ' must not be touched from this worker thread.
            Me.BeginInvoke(CallDataBindToDataGrid)
        Catch ex As Exception
            App.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the two below are empty and do nothing when the manager raises its events.
    ''' </summary>
    Private Sub myCurrencyManager_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles myCurrencyManager.CurrentChanged
    End Sub

    Private Sub myCurrencyManager_ItemChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemChangedEventArgs) Handles myCurrencyManager.ItemChanged
    End Sub

    Private Sub myCurrencyManager_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles myCurrencyManager.PositionChanged
    End Sub

    Private Sub TestWSE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The control is added at its default location and size.
        Dim ts As New TimesheetControl
        Me.Controls.Add(ts)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' This local hides the form's field of the same name.
        Dim issuesLogic As New BusinessLogic.Issues
        Dim w As Integer
        Dim day As Integer
        Dim month As Integer

        ' Four workspaces (2 to 5) times 51 issues (0 to 50) gives 204 saves per click.
        For w = 2 To 5
            Dim i As Integer
            For i = 0 To 50
                Dim obj As New IssuesInfo

                obj.WorkspaceID = w
                Randomize()
                ' Rnd returns a value from 0 up to but not including 1, so Int(3 * Rnd + 1) gives
                ' 1 to 3. For example, 0.99 gives 3.97, which becomes 3. The same pattern gives
                ' status 1 to 5, priority 1 to 4, estimated hours 1 to 100 and progress 1 to 99.
                obj.TypeID = CInt(Int((3 * Rnd()) + 1))
                Randomize()
                obj.StatusID = CInt(Int((5 * Rnd()) + 1))
                Randomize()
                obj.PriorityID = CInt(Int((4 * Rnd()) + 1))
                Randomize()
                ' Next(24, 31) gives module IDs 24 to 30, and the next line gives assignees 3 to
                ' 9.
                obj.ProductModuleID = seedRandom.Next(24, 31)  'random number
                obj.AssignedTo = seedRandom.Next(3, 10)
                obj.AssignedBy = 24
                obj.Title = "Issues with module"
                obj.DateAssigned = CDate("1/1/2003")
                obj.DateAdded = CDate("1/1/2003")
                Randomize()
                obj.EstimatedHours = CInt(Int((100 * Rnd()) + 1))
                obj.ActualHours = 0
                obj.Resolution = "N/A"
                obj.Detail = "These are the details for this task"
                Randomize()
                obj.EstimatedProgress = CInt(Int((99 * Rnd()) + 1))

                Randomize()
                ' Start months run from 2 to 4.
                month = seedRandom.Next(2, 5)

                ' Days run from 1 to 28, so every month accepts them. DateSerial takes the year,
                ' month and day as numbers, so the current culture does not change the date.
                day = CInt(Int((28 * Rnd()) + 1))
                obj.DateStarted = DateSerial(2003, month, day)

                Randomize()
                ' Due months run from 6 to 11, so a due date always falls after its start date in
                ' the same year.
                month = seedRandom.Next(6, 12)

                day = CInt(Int((28 * Rnd()) + 1))
                obj.DateDue = DateSerial(2003, month, day)
                obj.DateCompleted = CDate("1/1/1900")
                ' A new IssuesInfo is built on each iteration, so each Save receives its own
                ' object.
                issuesLogic.Save(obj)
            Next
        Next
        MsgBox("Done")


    End Sub 'Button3_Click

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim attachmentsLogic As New BusinessLogic.IssueAttachments
        ' This single object is reused for all saves in the handler. Each block sets the same five
        ' fields again before calling Save.
        Dim obj As New IssueAttachmentsInfo

        Dim w As Integer
        Dim att As Integer
        Dim issueid As Integer

        ' Four outer passes times six blocks times five attachments gives 120 saves per click.
        For w = 2 To 5

            For att = 0 To 4
                With obj
                    Randomize()
                    ' Next(6925, 7128) picks an issue ID from 6925 to 7127, drawn separately for
                    ' each attachment, so one issue may get several attachments or none.
                    issueid = seedRandom.Next(6925, 7128)
                    .IssueID = issueid   'random number
                    .FileName = "Change controls "
                    .FilePath = "c:\text.txt"
                    .DateAdded = DateSerial(2003, 9, 19)
                    .AddedBy = 24

                    attachmentsLogic.Save(obj)
                End With
            Next

            For att = 0 To 4
                With obj
                    Randomize()
                    issueid = seedRandom.Next(6925, 7128)
                    .IssueID = issueid   'random number
                    .FileName = "Screen prints and other images"
                    .FilePath = "c:\text.txt"
                    .DateAdded = DateSerial(2003, 9, 19)
                    .AddedBy = 24

                    attachmentsLogic.Save(obj)
                End With
            Next

            For att = 0 To 4
                With obj
                    Randomize()
                    issueid = seedRandom.Next(6925, 7128)
                    .IssueID = issueid   'random number
                    .FileName = "Misc items from meetings"
                    .FilePath = "c:\text.txt"
                    .DateAdded = DateSerial(2003, 9, 19)
                    .AddedBy = 24

                    attachmentsLogic.Save(obj)
                End With
            Next

            For att = 0 To 4
                With obj
                    Randomize()
                    issueid = seedRandom.Next(6925, 7128)
                    .IssueID = issueid   'random number
                    .FileName = "Sample code from GotDotNet"
                    .FilePath = "c:\text.txt"
                    .DateAdded = DateSerial(2003, 9, 19)
                    .AddedBy = 24

                    attachmentsLogic.Save(obj)
                End With
            Next


            For att = 0 To 4
                With obj
                    Randomize()
                    issueid = seedRandom.Next(6925, 7128)
                    .IssueID = issueid   'random number
                    .FileName = "Infragistics dev-center downloads"
                    .FilePath = "c:\text.txt"
                    .DateAdded = DateSerial(2003, 9, 19)
                    .AddedBy = 24

                    attachmentsLogic.Save(obj)
                End With
            Next

            For att = 0 To 4
                With obj
                    Randomize()
                    issueid = seedRandom.Next(6925, 7128)
                    .IssueID = issueid   'random number
                    .FileName = "New features from meeting with board"
                    .FilePath = "c:\text.txt"
                    .DateAdded = DateSerial(2003, 9, 19)
                    .AddedBy = 24

                    attachmentsLogic.Save(obj)
                End With
            Next
        Next
        MsgBox("Done")

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim issuesLogic As New BusinessLogic.Issues
        Dim info As New IssuesInfo
        Dim xInfo As IssuesInfo()
        Dim ts As TimesheetInfo

        Dim w As Integer
        Dim day As Integer
        Dim month As Integer
        Dim r As IssuesInfo

        ' This is the same query QueryDataBase runs, but here it runs synchronously on the UI
        ' thread.
        xInfo = issuesLogic.GetIssuesByType(CStr(IssuesTypeList.Workspace), 2)
        Dim t As New BusinessLogic.Timesheet

        For Each r In xInfo

            ' Each issue gets three timesheet entries, and the issue's assignee is used as both
            ' the user and the person who added the entry.
            For w = 1 To 3
                ts = New TimesheetInfo
                ts.UserID = r.AssignedTo
                ts.IssueID = r.IssueID
                ts.Notes = "These are notes for this timesheet item"
                Randomize()
                ' Hours come out from 1 to 40.
                ts.Hours = CInt(Int((40 * Rnd()) + 1))
                Randomize()
                month = seedRandom.Next(2, 5)
                day = CInt(Int((28 * Rnd()) + 1))
                ' The worked-on date and the added date share the same month (2 to 4) and day (1
                ' to 28).
                ts.DateWorkedOn = DateSerial(2003, month, day)
                ts.DateAdded = DateSerial(2003, month, day)
                ts.AddedBy = r.AssignedTo
                ts.Approved = False
                t.Save(ts)
            Next
        Next
        MsgBox("Done")

    End Sub

End Class
End Namespace
