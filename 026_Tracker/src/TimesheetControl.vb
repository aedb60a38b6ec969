' Shows a workspace's users, the issues assigned to each user and the timesheet entries under each
' issue as a three-level hierarchical grid, with the data loaded off the UI thread. When the
' control loads, a background thread rebuilds three DataTables in the shared data set from the
' business-logic layer. BeginInvoke then hands control back to the UI thread, which adds the two
' parent-child relations and binds the grid. WorkspaceID must be set before loading because every
' query filters on it. The control is also the grid's draw filter, painting EstimatedProgress
' cells as progress bars, and double-clicking a row opens the matching detail dialog and asks the
' parent MainForm to reload.
Imports System.Threading
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Tracker.Appsettings
Imports Tracker.Info
Imports Tracker.Businesslogic
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing

Namespace Tracker
Partial Public Class TimesheetControl
    Implements IUIElementDrawFilter

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Background thread that runs LoadData; each StartLoading call creates a new one, and this
    ''' field keeps only the latest.
    ''' </summary>
    Private _updateThread As Thread
    Private _updateThreadStart As System.Threading.ThreadStart = AddressOf LoadData
    ''' <summary>
    ''' Passed to BeginInvoke so that relation building and grid binding run on the control's UI
    ''' thread rather than on the loading thread.
    ''' </summary>
    Private _callDataBindToDataGrid As New System.Windows.Forms.MethodInvoker(AddressOf DataBindToDataGrid)

    'Use a data set to hold the grid data
    Private _ds As New System.Data.DataSet

    ''' <summary>
    ''' Read by all three table builders on the loading thread, so it must be set before the control
    ''' loads or StartLoading is called.
    ''' </summary>
    Private _workspaceID As Integer
    Public Property WorkspaceID() As Integer
        Get
            Return _workspaceID
        End Get
        Set(ByVal Value As Integer)
            _workspaceID = Value
        End Set
    End Property

    ''' <summary>
    ''' Registers the draw filter before any data arrives, so the first paint of progress cells
    ''' already goes through DrawElement, then starts the background load.
    ''' </summary>
    Private Sub TimesheetControl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        TimesheetsGrid.DrawFilter = Me
        TimesheetsGrid.Text = ""

        StartLoading()
    End Sub

    ''' <summary>
    ''' Runs on the loading thread. Relations are cleared before tables because a DataSet will not
    ''' remove a table that a relation still refers to. The tables are rebuilt in Users, Issues,
    ''' Timesheets order. Relations are not added here, so DataBindToDataGrid must follow each
    ''' LoadData.
    ''' </summary>
    Public Sub LoadData()
        Try
            If _ds.Relations.Count > 0 Then _ds.Relations.Clear()
            If _ds.Tables.Count > 0 Then _ds.Tables.Clear()
            _ds.Tables.Add(CreateUsersDataTable())
            _ds.Tables.Add(CreateIssueDataTable())
            _ds.Tables.Add(CreateTimesheetDataTable())
            ' BeginInvoke queues the binding and returns at once, so this thread finishes without
            ' waiting for the grid.
            Me.BeginInvoke(_callDataBindToDataGrid)
        Catch ex As Exception
            App.ShowError(ex)
        End Try

    End Sub


    ''' <summary>
    ''' IsBackground lets the application exit while a load is still running; failures inside
    ''' LoadData are reported by LoadData itself, not by this catch.
    ''' </summary>
    Public Sub StartLoading()
        Try
            _updateThread = New Thread(_updateThreadStart)
            With _updateThread
                .IsBackground = True
                .Name = "LoadTasksGridThread"
                .Start()
            End With
        Catch exp As Exception
            App.ShowError(exp)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after LoadData. Users.UserID becomes the parent of Issues.AssignedTo,
    ''' and Issues.IssueID the parent of Timesheets.IssueID, giving three grid bands in that order;
    ''' the relation names become the child band keys that the double-click handler tests.
    ''' </summary>
    Public Sub DataBindToDataGrid()
        Try
            With _ds
                ' False creates no unique or foreign-key constraints, so an issue assigned to an
                ' unlisted user, or a timesheet for an unknown issue, does not throw; such rows
                ' just have no parent row to appear under.
                .Relations.Add("UsersTimesheet", .Tables("Users").Columns("UserID"), .Tables("Issues").Columns("AssignedTo"), False)
                .Relations.Add("TimesheetIssues", .Tables("Issues").Columns("IssueID"), .Tables("Timesheets").Columns("IssueID"), False)
            End With
            ' Binding the whole data set lets the grid build the hierarchy from the first table
            ' and its relations, which raises InitializeLayout.
            TimesheetsGrid.DataSource = _ds
        Catch exp As Exception
            App.ShowError(exp)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the top-level Users table. UserID is the primary key, so two users returned with the
    ''' same ID make Rows.Add throw a ConstraintException; an empty result gives an empty table and
    ''' an empty grid.
    ''' </summary>
    Private Function CreateUsersDataTable() As DataTable
        Dim dt As New DataTable("Users")
        ' Create and add columns to the data table
        Dim dc As DataColumn
        dc = New DataColumn("UserID", GetType(Integer))
        dt.Columns.Add(dc)
        ' Create and array to define the primary key columns.
        Dim pk(0) As DataColumn
        pk(0) = dc
        dt.PrimaryKey = pk
        dc = New DataColumn("FirstName", GetType(String))
        dc.MaxLength = 50
        dt.Columns.Add(dc)
        dc = New DataColumn("LastName", GetType(String))
        dc.MaxLength = 50
        dt.Columns.Add(dc)
        dc = New DataColumn("Email", GetType(String))
        dc.MaxLength = 50
        dt.Columns.Add(dc)

        Dim busUsers As New Tracker.BusinessLogic.Users
        Dim u As Tracker.Info.UsersInfo
        Dim arr As Tracker.Info.UsersInfo() = busUsers.GetUserByType(Tracker.Info.UserTypeList.Workspace, WorkspaceID)

        For Each u In arr
            Dim dro As DataRow = dt.NewRow
            dro("UserID") = u.UserID
            dro("FirstName") = u.FirstName
            dro("LastName") = u.LastName
            dro("Email") = u.Email
            dt.Rows.Add(dro)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Builds the middle-level Issues table keyed by IssueID. AssignedTo links each issue to its
    ''' user row, and EstimatedProgress holds the percentage the draw filter turns into a bar.
    ''' </summary>
    Private Function CreateIssueDataTable() As DataTable
        Dim dt As New DataTable("Issues")
        ' Create and add columns to the data table
        Dim dc As DataColumn
        Dim dro As DataRow
        dc = New DataColumn("IssueID", GetType(Integer))
        dt.Columns.Add(dc)
        Dim i As Tracker.Info.IssuesInfo, arr As Tracker.Info.IssuesInfo()
        ' Create and array to define the primary key columns.
        Dim pk(0) As DataColumn
        pk(0) = dc
        dt.PrimaryKey = pk
        dc = New DataColumn("EstimatedHours", GetType(Integer))
        dt.Columns.Add(dc)
        dc = New DataColumn("EstimatedProgress", GetType(Integer))
        dt.Columns.Add(dc)
        dc = New DataColumn("AssignedTo", GetType(Integer))
        dt.Columns.Add(dc)
        dc = New DataColumn("WorkspaceID", GetType(Integer))
        dt.Columns.Add(dc)
        dc = New DataColumn("Title", GetType(String))
        dc.MaxLength = 50
        dt.Columns.Add(dc)
        dc = New DataColumn("DateDue", GetType(System.DateTime))
        dt.Columns.Add(dc)
        dc = New DataColumn("DateStarted", GetType(System.DateTime))
        dt.Columns.Add(dc)
        dc = New DataColumn("DateCompleted", GetType(System.DateTime))
        dt.Columns.Add(dc)

        Dim busIssues As New Tracker.BusinessLogic.Issues
        arr = busIssues.GetIssuesByType(Tracker.Info.IssuesTypeList.Workspace, WorkspaceID)

        For Each i In arr
            dro = dt.NewRow
            dro("IssueID") = i.IssueID
            dro("AssignedTo") = i.AssignedTo
            dro("WorkspaceID") = i.WorkspaceID
            dro("Title") = i.Title
            dro("DateDue") = i.DateDue
            dro("DateStarted") = i.DateStarted
            dro("DateCompleted") = i.DateCompleted
            dro("EstimatedHours") = i.EstimatedHours
            dro("EstimatedProgress") = i.EstimatedProgress
            dt.Rows.Add(dro)
        Next
        Return dt
    End Function
    ''' <summary>
    ''' Builds the bottom-level Timesheets table keyed by TimesheetID, with IssueID linking each
    ''' entry to its issue. Notes has a MaxLength of 300, so assigning a longer note throws.
    ''' </summary>
    Private Function CreateTimesheetDataTable() As DataTable
        Dim dt As New DataTable("Timesheets")
        ' Create and add columns to the data table
        Dim dc As DataColumn
        dc = New DataColumn("TimesheetID", GetType(Integer))
        dt.Columns.Add(dc)
        ' Create and array to define the primary key columns.
        Dim pk(0) As DataColumn
        pk(0) = dc
        dt.PrimaryKey = pk
        dc = New DataColumn("UserID", GetType(Integer))
        dt.Columns.Add(dc)
        dc = New DataColumn("IssueID", GetType(Integer))
        dt.Columns.Add(dc)
        dc = New DataColumn("Hours", GetType(Integer))
        dt.Columns.Add(dc)
        dc = New DataColumn("DateWorkedOn", GetType(DateTime))
        dt.Columns.Add(dc)
        dc = New DataColumn("Approved", GetType(Integer))
        dt.Columns.Add(dc)
        dc = New DataColumn("Notes", GetType(String))
        dc.MaxLength = 300
        dt.Columns.Add(dc)
        dc = New DataColumn("DateAdded", GetType(DateTime))
        dt.Columns.Add(dc)

        Dim busTimesheet As New Tracker.BusinessLogic.Timesheet
        Dim arrTimesheets As Tracker.Info.TimesheetInfo() = busTimesheet.GetTimesheet(Tracker.Info.TimesheetTypeList.Workspace, WorkspaceID)

        For Each t As Tracker.Info.TimesheetInfo In arrTimesheets
            Dim dro As DataRow = dt.NewRow
            dro("TimesheetID") = t.TimesheetID
            dro("UserID") = t.UserID
            dro("IssueID") = t.IssueID
            dro("Notes") = t.Notes
            dro("Hours") = t.Hours
            dro("DateWorkedOn") = t.DateWorkedOn
            dro("DateAdded") = t.DateAdded
            dro("Approved") = t.Approved

            dt.Rows.Add(dro)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Band indexes follow the relation chain: 0 is Users, 1 is Issues, 2 is Timesheets. Reordering
    ''' the tables or relations would hide the wrong columns or throw on a missing key.
    ''' </summary>
    Private Sub TimesheetsGrid_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles TimesheetsGrid.InitializeLayout
        TimesheetsGrid.BackColor = Color.White
        With e.Layout.Override
            .BorderStyleRow = UIElementBorderStyle.Solid
            .BorderStyleCell = UIElementBorderStyle.Solid
            .SelectedRowAppearance.BackColor = Color.White
            .SelectedRowAppearance.ForeColor = Color.Blue
            .RowAppearance.BackColor = Color.White
            .SelectedCellAppearance.BackColor = Color.LemonChiffon
            .SelectedCellAppearance.ForeColor = Color.DarkBlue
            .RowSizing = RowSizing.AutoFree
            .ActiveRowAppearance.BackColor = Color.LemonChiffon
            ' A click selects the whole row instead of entering a cell, which keeps ActiveRow set
            ' for the double-click handler.
            .CellClickAction = CellClickAction.RowSelect
        End With
        ' Hidden columns still hold values; the double-click handler reads hidden IDs such as
        ' UserID and TimesheetID from them.
        e.Layout.Bands(0).Columns("UserID").Hidden = True
        e.Layout.Bands(1).Columns("AssignedTo").Hidden = True
        e.Layout.Bands(2).Columns("TimesheetID").Hidden = True
        e.Layout.Bands(2).Columns("UserID").Hidden = True
        e.Layout.Bands(2).Columns("IssueID").Hidden = True


    End Sub

    ''' <summary>
    ''' Called by the grid for each phase GetPhasesToFilter requested. Returning True marks the
    ''' phase as handled and skips the grid's own drawing; leaving through Exit Function returns
    ''' False and keeps the default drawing.
    ''' </summary>
    Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
        ' This method turns off drawing of cell element if it should be drawn.
        ' It causes a cell containing a percent complete to be painted by drawing the cell border and then below that,
        ' drawing a progress bar in a color depending on percent complete and then a solid region with the remainder
        ' of the background.
        If TypeOf drawParams.Element Is EmbeddableUIElementBase Then
            ' For the editor element inside an EstimatedProgress cell, drawing is suppressed
            ' entirely so the plain number is not painted over the bar drawn below.
            Dim cell As UltraGridCell = CType(drawParams.Element.GetContext(GetType(UltraGridCell)), UltraGridCell)
            If cell.Column.Key = "EstimatedProgress" Then
                Return True
            End If
        End If
        If Not (drawParams.Element.GetType() Is GetType(CellUIElement)) And Not (drawParams.Element.GetType() Is GetType(TextUIElement)) Then
            Exit Function
        End If
        If drawParams.Element.GetType() Is GetType(TextUIElement) And Not (drawParams.Element.Parent Is GetType(RowCellAreaUIElement)) Then
            Return True

        End If
        If drawParams.Element.GetType() Is GetType(TextUIElement) Then
            Dim parentUI As CellUIElement = CType(drawParams.Element.Parent, CellUIElement)
            If parentUI Is Nothing Then Exit Function
            Dim cell As UltraGridCell = parentUI.Cell
            If cell Is Nothing Then Exit Function
            If cell.Column.Key <> "EstimatedProgress" Then Exit Function
        End If
        ' We still am here so we've got a cell element, get a reference to it and the enclosing cell.
        Dim cellElement As CellUIElement = CType(drawParams.Element, CellUIElement)
        ' Only cells in the EstimatedProgress column get the bar; any other cell returns False and
        ' draws normally.
        If cellElement Is Nothing Then Exit Function
        Dim cellObject As UltraGridCell = cellElement.Cell
        If cellObject Is Nothing Then Exit Function
        If cellObject.Column.Key <> "EstimatedProgress" Then Exit Function
        ' Get size of cell element drawing rectangle
        Dim cellRectInside As Rectangle = cellElement.RectInsideBorders

        ' Calculate the width that contains the progress bar portion
        Dim totalCellWidth As Integer = cellRectInside.Width
        ' The value is treated as a percentage: 40 in a cell 200 pixels wide gives 0.4 and a bar
        ' 80 pixels wide, starting at the left inner edge.
        Dim progressBarWidth As Single = CType(cellObject.Value / 100, Single)
        Dim pixelsOfFilledPrecentageBar As Integer = CInt(totalCellWidth * progressBarWidth)
        Dim progressBarRect As Rectangle = New Rectangle(cellElement.RectInsideBorders.X, cellElement.RectInsideBorders.Y, pixelsOfFilledPrecentageBar, cellElement.RectInsideBorders.Height)

        ' After filling the bar and the remainder of the background this branch returns True, so
        ' the grid's own back-color step does not paint over the bar.
        If drawParams.DrawPhase = Infragistics.Win.DrawPhase.BeforeDrawBackColor Then
            ' The highlight colour fills the bar, then the cell's normal back colour fills the
            ' width to its right; with 80 of 200 pixels filled, that remainder is 120 pixels.
            Dim brushHighlight As System.Drawing.Brush = New SolidBrush(SystemColors.Highlight)
            drawParams.Graphics.FillRectangle(brushHighlight, progressBarRect)
            brushHighlight.Dispose()
            Dim brushBack As System.Drawing.Brush = New SolidBrush(drawParams.AppearanceData.BackColor)
            drawParams.Graphics.FillRectangle(brushBack, New Rectangle(progressBarRect.Right, cellRectInside.Y, cellRectInside.Width - pixelsOfFilledPrecentageBar, cellRectInside.Height))
            brushBack.Dispose()
            Return True
        ElseIf drawParams.DrawPhase = Infragistics.Win.DrawPhase.BeforeDrawForeground Then
            ' Now draw line to show value
            ' Create string to display
            Dim gridFont As Font = TimesheetsGrid.Font
            ' The label is the raw value followed by a percent sign, for example "40%".
            Dim progressText As String = CType(cellObject.Value & "%", String)
            ' Measure the length of the string
            Dim measureString As SizeF = drawParams.Graphics.MeasureString(progressText, gridFont)
            Dim stringWidth As Integer = CType(measureString.Width, Integer)
            ' Figure out the beginning of the string and center progress
            Dim pointX As Integer = CInt(cellElement.RectInsideBorders.X + cellElement.RectInsideBorders.Width / 2)
            ' With the inner area starting at X 10 and 200 wide, the centre is 110; a label 30
            ' pixels wide then starts at 95.
            pointX = CInt(pointX - stringWidth / 2)
            Dim pointY As Integer = cellElement.RectInsideBorders.Y
            ' Now figure out what color to draw the string in: 
            ' If it isn't in the progress bar, draw the string in the progress bar foreground color, otherwise draw the string in the progress bar background color
            Dim brushString As System.Drawing.Brush
            ' The colour depends only on where the label starts. If it starts right of the bar,
            ' the text lies on the plain background and uses the highlight colour; otherwise it
            ' uses the highlight-text colour meant for the bar. With an 80-pixel bar ending at 90,
            ' a start of 95 takes the highlight colour.
            If pointX > progressBarRect.Right Then
                brushString = New SolidBrush(SystemColors.Highlight)
            Else
                brushString = New SolidBrush(SystemColors.HighlightText)
            End If

            drawParams.Graphics.DrawString(progressText, gridFont, brushString, pointX, pointY)
            brushString.Dispose()
            ' End of string drawing

            Return True
        End If
    End Function

    ''' <summary>
    ''' Chooses which phases DrawElement receives. Editor elements are stopped before any drawing,
    ''' and cell elements get the back-colour and foreground phases for the bar and label. Anything
    ''' else returns the default value, no phases, so it is never filtered.
    ''' </summary>
    Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter
        If TypeOf drawParams.Element Is EmbeddableUIElementBase Then
            Return Infragistics.Win.DrawPhase.BeforeDrawElement
        ElseIf TypeOf drawParams.Element Is CellUIElement Then
            Return Infragistics.Win.DrawPhase.BeforeDrawBackColor Or Infragistics.Win.DrawPhase.BeforeDrawForeground
        Else
            Exit Function

        End If

    End Function

    ''' <summary>
    ''' True while the pointer is over a column header or scroll bar, so double-clicks there, such
    ''' as on a header or on scroll arrows, open no detail dialog.
    ''' </summary>
    Private _gridDoubleClickFlag As Boolean
    Private Sub TimesheetsGrid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles TimesheetsGrid.DoubleClick
        If _gridDoubleClickFlag Then
            Exit Sub
        End If
        If TimesheetsGrid.ActiveRow Is Nothing Then
            Exit Sub
        End If

        Try
            ' The top band's key is its table name and child band keys are relation names, so
            ' "TimesheetIssues" marks timesheet rows and "UsersTimesheet" marks issue rows.
            If TimesheetsGrid.ActiveRow.Band.Key = "Users" Then
                Dim userID As String = CType(TimesheetsGrid.ActiveRow.Cells("UserID").Value, String)
                Dim frm As New UserDetails
                frm.UserID = CInt(userID)
                If frm.ShowDialog = DialogResult.OK Then
                    ' After OK, the parent form reloads the timesheet view for this workspace; a
                    ' parent that is not a MainForm makes this line throw, and the catch below
                    ' reports it.
                    CType(Me.ParentForm, MainForm).StartLoadingTimesheet(CStr(WorkspaceID))
                End If
            ElseIf TimesheetsGrid.ActiveRow.Band.Key = "TimesheetIssues" Then
                ' Timesheet rows supply both their own ID and their issue's ID, which the dialog
                ' needs along with the workspace.
                Dim timesheetID As String = CType(TimesheetsGrid.ActiveRow.Cells("TimesheetID").Value, String)
                Dim issueID As String = CType(TimesheetsGrid.ActiveRow.Cells("IssueID").Value, String)
                Dim frm As New TimesheetDetails
                frm.TimesheetID = CInt(timesheetID)
                frm.IssueID = CInt(issueID)
                frm.WorkspaceID = WorkspaceID
                If frm.ShowDialog = DialogResult.OK Then
                    CType(Me.ParentForm, MainForm).StartLoadingTimesheet(CStr(WorkspaceID))
                End If
            ElseIf TimesheetsGrid.ActiveRow.Band.Key = "UsersTimesheet" Then
                ' Issue rows open the task dialog for that issue in this control's workspace.
                Dim issueID As String = CType(TimesheetsGrid.ActiveRow.Cells("IssueID").Value, String)
                Dim issueWorkspaceID As String = CType(TimesheetsGrid.ActiveRow.Cells("WorkspaceID").Value, String)

                Dim frm As New TaskDetails

                frm.IssueID = CInt(issueID)
                frm.WorkspaceID = WorkspaceID

                If frm.ShowDialog = DialogResult.OK Then
                    CType(Me.ParentForm, MainForm).StartLoadingTimesheet(CStr(WorkspaceID))
                End If
            Else
                MessageBox.Show("Tracker cannot determine the row type", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            App.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Raises the flag on entering a header or scroll bar element; MouseLeaveElement lowers it on
    ''' leaving one.
    ''' </summary>
    Private Sub TimesheetsGrid_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles TimesheetsGrid.MouseEnterElement
        If TypeOf e.Element Is HeaderUIElement Or TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement Then
            _gridDoubleClickFlag = True
        End If

    End Sub

    Private Sub TimesheetsGrid_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles TimesheetsGrid.MouseLeaveElement
        If TypeOf e.Element Is HeaderUIElement Or TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement Then
            _gridDoubleClickFlag = False
        End If

    End Sub
End Class
End Namespace
