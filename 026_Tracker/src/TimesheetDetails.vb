' Edits one timesheet entry in a dialog. On load the form fetches all users and the current
' workspace's issues, then either loads the entry named by TimesheetID or starts a new one tied to
' IssueID and the current user. Every editor control is data-bound to that single TimesheetInfo
' object, so user edits land in it directly, and the toolbar's Save and Close hands the same
' object to the business layer. IssueID, WorkspaceID and TimesheetID must be set before the form
' loads, because the load handler reads them. The two InitializeLayout handlers only style the
' drop-down grids.
Imports System.Web.Services.Protocols
Imports Tracker.Info
Imports Infragistics.Win.UltraWinGrid
Namespace Tracker
Partial Public Class TimesheetDetails
    Inherits baseForm

    Private _issueID As Integer
    Private _workspaceID As Integer
    Private _timesheetID As Integer
    ''' <summary>
    ''' Filled by LoadCombos and used as the data sources of the task and user combos.
    ''' </summary>
    Private _issues() As IssuesInfo
    Private _users() As UsersInfo
    ''' <summary>
    ''' The single binding target for every editor control. Replacing it after load would leave the
    ''' controls bound to the old object.
    ''' </summary>
    Private _timesheet As TimesheetInfo
    Private _timesheets() As TimesheetInfo

    Public Property TimesheetID() As Integer
        Get
            Return _timesheetID
        End Get
        Set(ByVal Value As Integer)
            _timesheetID = Value
        End Set
    End Property
    Public Property IssueID() As Integer
        Get
            Return _issueID
        End Get
        Set(ByVal Value As Integer)
            _issueID = Value
        End Set
    End Property
    Public Property WorkspaceID() As Integer
        Get
            Return _workspaceID
        End Get
        Set(ByVal Value As Integer)
            _workspaceID = Value
        End Set
    End Property

    Private Sub TimesheetDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        ' Runs first so that _users and _issues are filled before they are assigned as combo data
        ' sources below.
        LoadCombos()

        Dim timesheetBL As Tracker.BusinessLogic.Timesheet

        ' A fresh object is created up front so there is always something to bind to, even when no
        ' stored entry is loaded.
        _timesheet = New TimesheetInfo
        ' A TimesheetID of zero or less means a new entry.
        If TimesheetID > 0 Then
            timesheetBL = New Tracker.BusinessLogic.Timesheet
            _timesheets = timesheetBL.GetTimesheet(TimesheetTypeList.ID, TimesheetID)
            ' Only the first returned entry is used; an empty result starts a new entry instead.
            If _timesheets IsNot Nothing AndAlso _timesheets.Length > 0 Then
                _timesheet = CType(_timesheets.GetValue(0), TimesheetInfo)
            Else
                _timesheet.IssueID = Me.IssueID
                _timesheet.AddedBy = App.UserID
            End If
        Else
            _timesheet.IssueID = Me.IssueID
            _timesheet.AddedBy = App.UserID
        End If

        'bindings for the User combo
        With UserCombo
            .DisplayMember = "Email"
            .ValueMember = "UserID"
            ' The combo shows Email but writes the selected row's UserID back into _timesheet.
            .DataBindings.Add("Value", _timesheet, "UserID")
            .DataSource = _users
        End With
        With IssueCombo
            .DisplayMember = "Title"
            .ValueMember = "IssueID"
            ' Choosing a task writes its IssueID into the entry, replacing the IssueID preset on
            ' load.
            .DataBindings.Add("Value", _timesheet, "IssueID")
            .DataSource = _issues
        End With


        Me.Hours.DataBindings.Add("Text", _timesheet, "Hours")
        Me.DateWorkedOn.DataBindings.Add("Value", _timesheet, "DateWorkedOn")
        Me.Notes.DataBindings.Add("Text", _timesheet, "Notes")
        Me.Approved.DataBindings.Add("Checked", _timesheet, "Approved")
        Me.DateAdded.DataBindings.Add("Text", _timesheet, "DateAdded")

        Me.Cursor = Cursors.Default
    End Sub

    Sub LoadCombos()
        Dim UsersBL As Tracker.BusinessLogic.Users
        Dim IssuesBL As Tracker.BusinessLogic.Issues

        UsersBL = New Tracker.BusinessLogic.Users
        _users = UsersBL.GetUsers()

        IssuesBL = New Tracker.BusinessLogic.Issues
        ' The task combo offers only the issues of the workspace given by WorkspaceID.
        _issues = IssuesBL.GetIssuesByType(IssuesTypeList.Workspace, WorkspaceID)
    End Sub


    Protected Overrides Sub ToolbarMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Save and Close"
                ' This check uses the combo text rather than the bound value. Blank or
                ' whitespace-only text stops the save before anything is sent.
                If UserCombo.Text.Trim = "" Then
                    MessageBox.Show("Please select a User", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If IssueCombo.Text.Trim = "" Then
                    MessageBox.Show("Please select a Task", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Try
                    ' Moving focus pushes the value still pending in the focused editor into
                    ' _timesheet before Save reads it.
                    Me.SelectNextControl(UserCombo, True, True, False, False)
                    Dim bl As New Tracker.BusinessLogic.Timesheet
                    bl.Save(_timesheet)
                    ' OK tells the caller the save succeeded. On an exception the result is reset
                    ' to None and the form stays open.
                    Me.DialogResult = DialogResult.OK
                    Me.Dispose()
                Catch ex As Exception
                    App.ShowError(ex)
                    Me.DialogResult = DialogResult.None
                End Try
            Case "Delete"
                MessageBox.Show("No delete, check the commented in this form to enable delete", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "Close"
                ' Cancel lets the caller tell closing without saving apart from a successful save.
                Me.DialogResult = DialogResult.Cancel
                Me.Dispose()
            Case "Cut", "Copy", "Paste"
                MessageBox.Show("Cut, Copy or Paste Clicked - nothing is supposed to happen except this message", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "About this page"

            Case "About Tracker ..."
                Dim frm As About = New About
                frm.ShowDialog()
        End Select
    End Sub


    Private Sub UserCombo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UserCombo.InitializeLayout
        Dim col As UltraGridColumn
        ' Hides every column except Email, so the drop-down lists addresses only.
        For Each col In UserCombo.DisplayLayout.Bands(0).Columns
            If col.Key <> "Email" Then
                col.Hidden = True
            End If
        Next

        ' BorderStyleRow is assigned twice, so the later value, Solid, is the one in effect.
        With e.Layout.Override
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .CellClickAction = CellClickAction.RowSelect
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        End With

        ' Sizes the visible column to the combo's width so the drop-down lines up with the box.
        e.Layout.Bands(0).Columns("Email").Width = UserCombo.Width
    End Sub

    Private Sub IssueCombo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IssueCombo.InitializeLayout
        With e.Layout.Override
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .CellClickAction = CellClickAction.RowSelect
            ' Free sizing lets each row take its own height rather than one shared height.
            .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        End With


        ' Sizes the Title column to the combo's width, matching the user drop-down.
        e.Layout.Bands(0).Columns("Title").Width = IssueCombo.Width
    End Sub

End Class
End Namespace
