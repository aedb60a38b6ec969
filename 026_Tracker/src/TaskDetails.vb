' A Windows Forms dialog for viewing, editing and creating a single issue, with a tab that lists
' the issue's attachments. On load it fetches the workspace's lookup lists, then either reads the
' existing issue or builds a new one for the workspace. Every edit control is bound to that one
' IssuesInfo object, so Save only validates and hands it to the Issues business object.
' Attachments are fetched on a background thread started by StartLoadingAttachments, and the grid
' is bound back on the UI thread through BeginInvoke. Nothing in the load path starts that thread,
' so a caller must call it for the grid to fill.
Imports Tracker.BusinessLogic
Imports Tracker.Info
Imports System.Threading

Namespace Tracker
Public Class TaskDetails
#Region "Properties..."
    ''' <summary>
    ''' Set by the caller before the form loads; a value above zero opens that existing issue,
    ''' anything else starts a new one.
    ''' </summary>
    Public Property IssueID() As Integer
        Get
            Return _issueID
        End Get
        Set(ByVal Value As Integer)
            _issueID = Value
        End Set
    End Property
    ''' <summary>
    ''' Drives which lookup lists LoadCombos fetches and becomes the workspace of a new issue.
    ''' </summary>
    Public Property WorkspaceID() As Integer
        Get
            Return _workspaceID
        End Get
        Set(ByVal Value As Integer)
            _workspaceID = Value
        End Set
    End Property
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private _issueID As Integer
    Private _workspaceID As Integer
    ''' <summary>
    ''' Lookup arrays filled by LoadCombos; they must exist before TaskDetails_Load assigns them as
    ''' combo data sources.
    ''' </summary>
    Private _pris() As IssuePriorityInfo
    Private _stats() As IssueStatusInfo
    Private _types() As IssueTypeInfo
    Private _mods() As WorkspaceModulesInfo
    ''' <summary>
    ''' The one object all controls bind to; saving writes this instance, so edits reach it only
    ''' through the bindings.
    ''' </summary>
    Private _issue As IssuesInfo
    Private _issues() As IssuesInfo
    Private _users() As UsersInfo
    ''' <summary>
    ''' Set when an attachment row becomes active; zero means no attachment has been chosen, which
    ''' DeleteBtn_Click treats as nothing to delete.
    ''' </summary>
    Private _issueAttachmentID As Integer
    Private _bllAttach As New BusinessLogic.IssueAttachments
    Private _attachInfo() As IssueAttachmentsInfo
    ''' <summary>
    ''' The worker thread and the two delegates connect the background fetch to the UI-thread bind.
    ''' </summary>
    Private _attachThread As System.Threading.Thread
    Private _attachThreadStart As New ThreadStart(AddressOf LoadAttachments)
    Private _callDataBindAttachments As New MethodInvoker(AddressOf BindAttachments)

    Private Sub TaskDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor
        ' Runs first so the lookup arrays are filled before the combos below use them as data
        ' sources.
        LoadCombos()

        _issue = New IssuesInfo

        ' Existing issue: it is looked up by ID and only the first element of the returned array
        ' is kept.
        If IssueID > 0 Then
            Dim issuesBLL As New Issues
            _issues = issuesBLL.GetIssuesByType(IssuesTypeList.ID, IssueID)
            _issue = CType(_issues.GetValue(0), IssuesInfo)
        Else
            _issue.WorkspaceID = WorkspaceID
            _issue.IssueID = IssueID
            ' A new issue has no attachments yet, so the second tab is hidden.
            TabMain.Tabs(1).Visible = False

        End If

        ' Each combo shows one column and binds its Value, the selected row's id, to an issue
        ' property; picking the row with IssuePriorityID 3 sets _issue.PriorityID to 3.
        With PriorityCombo
            .DisplayMember = "Description"
            .ValueMember = "IssuePriorityID"
            .DataBindings.Add("Value", _issue, "PriorityID")
            .DataSource = _pris
        End With
        With StatusCombo
            .DisplayMember = "Description"
            .ValueMember = "IssueStatusID"
            .DataBindings.Add("Value", _issue, "StatusID")
            .DataSource = _stats
        End With
        With TypeCombo
            .DisplayMember = "Description"
            .ValueMember = "IssueTypeID"
            .DataBindings.Add("Value", _issue, "TypeID")
            .DataSource = _types
        End With
        With ModuleCombo
            .DisplayMember = "Description"
            .ValueMember = "WorkspaceModuleID"
            .DataBindings.Add("Value", _issue, "ProductModuleID")
            .DataSource = _mods
        End With

        With AssignedToCombo
            .DisplayMember = "Email"
            .ValueMember = "UserID"
            .DataBindings.Add("Value", _issue, "AssignedTo")
            .DataSource = _users
        End With
        Workspace.DataBindings.Add("Text", _issue, "WorkspaceID")
        Title.DataBindings.Add("Text", _issue, "Title")
        EstHours.DataBindings.Add("Value", _issue, "EstimatedHours")
        Description.DataBindings.Add("Text", _issue, "Detail")
        DateDue.DataBindings.Add("Text", _issue, "DateDue")
        DateStart.DataBindings.Add("Text", _issue, "DateStarted")
        DateCompleted.DataBindings.Add("Text", _issue, "DateCompleted")
        ActualHours.DataBindings.Add("Value", _issue, "ActualHours")
        DateAssigned.DataBindings.Add("Text", _issue, "DateAssigned")
        PercentagePg.DataBindings.Add("Value", _issue, "EstimatedProgress")
        ' The progress bar and the track bar both bind to EstimatedProgress, so they show the same
        ' value.
        ProgressTrackBar.DataBindings.Add("Value", _issue, "EstimatedProgress")
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only the first DropDownsInfo returned is used; any further entries are ignored.
    ''' </summary>
    Public Sub LoadCombos()

        Dim bllDropdowns As New BusinessLogic.Dropdowns
        Dim dds() As DropDownsInfo

        dds = bllDropdowns.GetDropdowns(WorkspaceID)
        _pris = dds(0).IssuePriorities
        _stats = dds(0).IssueStatus
        _types = dds(0).IssueTypes
        _mods = dds(0).WorkspaceModules
        _users = dds(0).UsersInfo

    End Sub

    ''' <summary>
    ''' Copies the track bar value straight to the progress bar while dragging, rather than waiting
    ''' on the shared binding.
    ''' </summary>
    Private Sub ProgressTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressTrackBar.Scroll
        PercentagePg.Value = ProgressTrackBar.Value
    End Sub

    Private Sub ToolbarMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolbarMain.ToolClick
        ' Case strings must match the toolbar tool keys exactly; an unmatched key does nothing.
        Select Case e.Tool.Key
            Case "Save and Close"
                Try
                    If CheckFields() Then

                        ' Moving focus off the current control lets its binding push the pending
                        ' edit into _issue before it is saved.
                        Me.SelectNextControl(Title, True, True, False, False)
                        Dim ib As New Issues
                        ib.Save(_issue)
                        DialogResult = DialogResult.OK
                        ' Disposing closes the dialog with the DialogResult set just above.
                        Me.Dispose()
                    End If

                Catch ex As Exception
                    ' On a failed save the error is shown and DialogResult is reset to None, so
                    ' the form stays open with its edits.
                    App.ShowError(ex)
                    DialogResult = DialogResult.None
                End Try
            Case "Delete"
                MessageBox.Show("No delete, check the commented in this form to enable delete", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "Close"
                DialogResult = DialogResult.Cancel
                Me.Dispose()

            Case "Cut", "Copy", "Paste"

                MessageBox.Show("Cut, Copy or Paste Clicked - nothing is supposed to happen except this message", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' In Visual Basic an empty Case does not fall through, so "About this page" does
            ' nothing; only "About Tracker ..." opens the About dialog.
            Case "About this page"
            Case "About Tracker ..."

                Dim dlg As New About
                dlg.ShowDialog()

        End Select
    End Sub

    ''' <summary>
    ''' Hides every column except Description and widens it to the combo, so the dropdown shows
    ''' module names only.
    ''' </summary>
    Private Sub ModuleCombo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ModuleCombo.InitializeLayout
        Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        For Each col In ModuleCombo.DisplayLayout.Bands(0).Columns
            If col.Key <> "Description" Then
                col.Hidden = True
            End If
        Next
        With e.Layout.Override
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            ' The later row border assignment wins, so rows end up with solid borders while cells
            ' have none.
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        End With

        e.Layout.Bands(0).Columns("Description").Width = Me.ModuleCombo.Width

    End Sub

    ''' <summary>
    ''' Picks an image index for the IssueTypeID cell from the row's ID, compared as text: ID "2"
    ''' gets image 1; any ID other than 1, 2 or 3 gets no image.
    ''' </summary>
    Private Sub TypeCombo_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles TypeCombo.InitializeRow
        Select Case e.Row.Cells("IssueTypeID").Value
            Case "1"
                e.Row.Cells("IssueTypeID").Appearance.Image = 0

            Case "2"
                e.Row.Cells("IssueTypeID").Appearance.Image = 1

            Case "3"
                e.Row.Cells("IssueTypeID").Appearance.Image = 2
        End Select

    End Sub


    ''' <summary>
    ''' IDs "1" and "2" share image 3; "3" and "4" get 4 and 5.
    ''' </summary>
    Private Sub PriorityCombo_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles PriorityCombo.InitializeRow
        Select Case e.Row.Cells("IssuePriorityID").Value
            Case "1"
                e.Row.Cells("IssuePriorityID").Appearance.Image = 3

            Case "2"
                e.Row.Cells("IssuePriorityID").Appearance.Image = 3

            Case "3"
                e.Row.Cells("IssuePriorityID").Appearance.Image = 4

            Case "4"
                e.Row.Cells("IssuePriorityID").Appearance.Image = 5

        End Select

    End Sub

    ''' <summary>
    ''' Status IDs 1 to 5 map to images 10, 8, 9, 6 and 7 in that order; other IDs get no image.
    ''' </summary>
    Private Sub StatusCombo_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles StatusCombo.InitializeRow
        Select Case e.Row.Cells("IssueStatusID").Value
            Case "1"
                e.Row.Cells("IssueStatusID").Appearance.Image = 10

            Case "2"
                e.Row.Cells("IssueStatusID").Appearance.Image = 8

            Case "3"
                e.Row.Cells("IssueStatusID").Appearance.Image = 9

            Case "4"
                e.Row.Cells("IssueStatusID").Appearance.Image = 6

            Case "5"
                e.Row.Cells("IssueStatusID").Appearance.Image = 7

        End Select
    End Sub

    ''' <summary>
    ''' The ID column is frozen and its width capped, leaving it as the icon cell filled in
    ''' TypeCombo_InitializeRow, while Description takes the combo's full width.
    ''' </summary>
    Private Sub TypeCombo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles TypeCombo.InitializeLayout
        With TypeCombo.DisplayLayout.Bands(0)
            .Columns("IssueTypeID").Header.Fixed = True
            .Columns("IssueTypeID").Header.Column.MaxWidth = 13
        End With

        With e.Layout.Override
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        End With

        e.Layout.Bands(0).Columns("Description").Width = TypeCombo.Width

    End Sub

    Private Sub StatusCombo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles StatusCombo.InitializeLayout
        With Me.StatusCombo.DisplayLayout.Bands(0)
            .Columns("IssueStatusID").Header.Fixed = True
            .Columns("IssueStatusID").Header.Column.MaxWidth = 13
        End With

        With e.Layout.Override
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        End With


        e.Layout.Bands(0).Columns("Description").Width = Me.StatusCombo.Width

    End Sub

    Private Sub PriorityCombo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles PriorityCombo.InitializeLayout
        With Me.PriorityCombo.DisplayLayout.Bands(0)
            .Columns("IssuePriorityID").Header.Fixed = True
            .Columns("IssuePriorityID").Header.Column.MaxWidth = 13
        End With

        With e.Layout.Override
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        End With

        e.Layout.Bands(0).Columns("Description").Width = Me.PriorityCombo.Width

    End Sub

    ''' <summary>
    ''' Hides every column but Email, so users are picked by email address while the bound value
    ''' stays UserID.
    ''' </summary>
    Private Sub AssignedToCombo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles AssignedToCombo.InitializeLayout

        Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        For Each col In AssignedToCombo.DisplayLayout.Bands(0).Columns
            If col.Key <> "Email" Then
                col.Hidden = True
            End If
        Next

        With e.Layout.Override
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        End With

        e.Layout.Bands(0).Columns("Email").Width = Me.AssignedToCombo.Width

    End Sub


    ''' <summary>
    ''' Runs on the worker thread when started by StartLoadingAttachments, and on the UI thread
    ''' after a delete. Either way the fetch happens here and the grid bind is queued onto the UI
    ''' thread through BeginInvoke.
    ''' </summary>
    Public Sub LoadAttachments()
        Try
        _attachInfo = _bllAttach.GetIssueAttachmentsByIssue(IssueID)
        Me.BeginInvoke(_callDataBindAttachments)
        Catch ex As Exception
            ' The form may have been closed before the fetch finishes, so errors are shown only
            ' while it still exists.
            If Not Me.IsDisposed Then App.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A background thread does not keep the process alive, so closing the application need not
    ''' wait for a slow fetch.
    ''' </summary>
    Public Sub StartLoadingAttachments()
        Try
            _attachThread = New Thread(_attachThreadStart)
            With _attachThread
                .IsBackground = True
                .Name = "LoadAttachmentsGridThread"
                .Start()
            End With
        Catch ex As Exception
            App.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Touches a control, so it must run on the UI thread; LoadAttachments reaches it only through
    ''' BeginInvoke.
    ''' </summary>
    Public Sub BindAttachments()

        AttachmentsGrid.DataSource = _attachInfo

    End Sub

    Private Sub AttachmentsGrid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles AttachmentsGrid.InitializeLayout
        With e.Layout.Override
            .SelectedRowAppearance.BackColor = Color.White
            .SelectedRowAppearance.ForeColor = Color.Blue
            .RowAppearance.BackColor = Color.White
            .SelectedCellAppearance.BackColor = Color.LemonChiffon
            .SelectedCellAppearance.ForeColor = Color.DarkBlue
            .RowPreviewAppearance.BorderColor = Color.White
            .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
            .ActiveRowAppearance.BackColor = Color.LemonChiffon
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        End With

        AttachmentsGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None

        AttachmentsGrid.BackColor = Color.White

    End Sub

    Private Sub AttachmentsGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles AttachmentsGrid.InitializeRow
        ' Every attachment row gets the same image in its IssueID cell.
        e.Row.Cells("IssueID").Appearance.Image = 15
    End Sub

    Private Sub AttachmentsGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttachmentsGrid.AfterRowActivate
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = AttachmentsGrid.ActiveRow

        Try
            ' With no active row, the first row is used instead.
            If row Is Nothing Then
                row = AttachmentsGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
            End If
            ' The cell text is converted implicitly to Integer; a failure, or an empty grid
            ' leaving row as Nothing, lands in the Catch and is shown to the user.
            _issueAttachmentID = row.Cells("IssueAttachmentID").Text
        Catch ex As Exception
            App.ShowError(ex)
        End Try

    End Sub

    Private Sub DeleteBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteBtn.Click
        ' The Integer is tested as a Boolean: any nonzero ID proceeds, and zero (no row chosen
        ' yet) skips the delete.
        If _issueAttachmentID Then
            Dim DR As DialogResult
            DR = MessageBox.Show("Are you sure you want to delete this attachment?", App.MessageCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Select Case DR
                Case DialogResult.Yes
                    Dim bllAttach As New BusinessLogic.IssueAttachments
                    bllAttach.DeleteIssueAttachment(_issueAttachmentID, "")

                    ' Refetches the list so the deleted attachment drops out of the grid.
                    LoadAttachments()
                Case DialogResult.No
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Checks required fields in a fixed order and stops at the first empty one, showing its
    ''' message. Whitespace-only text counts as empty. Returns True only when all seven fields are
    ''' filled.
    ''' </summary>
    Public Function CheckFields() As Boolean

        If Title.Text.Trim = "" Then
            MessageBox.Show("Please enter a Title", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf ModuleCombo.Text.Trim = "" Then
            MessageBox.Show("Please enter Select a Module", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf TypeCombo.Text.Trim = "" Then
            MessageBox.Show("Please enter Select a Type of Task", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf StatusCombo.Text.Trim = "" Then
            MessageBox.Show("Please enter Select a Status", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf PriorityCombo.Text.Trim = "" Then
            MessageBox.Show("Please enter Select a Priority", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        ElseIf AssignedToCombo.Text.Trim = "" Then
            MessageBox.Show("Please enter Select an Assign To User", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False

        ElseIf Description.Text.Trim = "" Then
            MessageBox.Show("Please enter Select a Description", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            Return True
        End If
    End Function

End Class
End Namespace
