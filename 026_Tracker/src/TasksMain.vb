' Shows the issues of one workspace in an Infragistics grid inside an MDI child form, plus an HTML
' page for the selected issue. Loading runs on a background thread that fills _issuesInfo and then
' uses BeginInvoke to bind the grid on the UI thread. Activating a row fetches that issue,
' serializes it to XML, transforms it with an XSL stylesheet into an HTML file and loads that file
' into the browser control. Double-clicking a row or using the toolbar opens detail dialogs and
' then reloads the data. The toolbar also groups, exports, previews and filters the grid.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Tracker.Info
Imports Tracker.BusinessLogic
Imports System

Namespace Tracker
    Public Class TasksMain

        Private _bll As New BusinessLogic.Issues
        Private _issuesInfo() As IssuesInfo
        Private _updateThread As System.Threading.Thread
        ''' <summary>
        ''' Built once and reused, because StartLoading creates a new thread from this same delegate
        ''' on each call.
        ''' </summary>
        Private _updateThreadStart As New System.Threading.ThreadStart(AddressOf Me.LoadData)
        ''' <summary>
        ''' Passed to BeginInvoke so that the worker thread can have the grid bound on the UI
        ''' thread, which owns the control.
        ''' </summary>
        Private _callDataBindToDataGrid As New MethodInvoker(AddressOf DataBindToDataGrid)
        Private _issueID As String
        ''' <summary>
        ''' True while the mouse is over a column header or a scrollbar, so double-clicks there do
        ''' not open the task dialog.
        ''' </summary>
        Private _gridDoubleClickFlag As Boolean
        Private _bReLoading As Boolean
        Private _workspaceID As Integer

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

        Private Sub TasksMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' Tag holds "~"-separated parts, and the first is the workspace ID. For example, Tag
            ' "7~Main" gives a(0) = "7", which converts implicitly to the integer 7.
            Dim a() As String = Split(Tag, "~")
            _workspaceID = a(0)
            StartLoading()
        End Sub


        Private Sub TasksMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
            ' Passes the whole Tag to the parent so its navigation node follows whichever child
            ' form is active.
            CType(Me.MdiParent, MainForm).ActivateNode(Tag)
        End Sub

        Sub LoadData()
            Try
                ' Runs on the worker thread, so it only stores the result in the field and leaves
                ' all control access to DataBindToDataGrid.
                _issuesInfo = _bll.GetIssuesByType(IssuesTypeList.Workspace, _workspaceID)
                BeginInvoke(_callDataBindToDataGrid)
            Catch ex As ObjectDisposedException
            Catch ex As InvalidOperationException
            Catch ex As Exception
                ' The two catches above silently drop the exceptions BeginInvoke raises when the
                ' form is already closed or has no handle yet; only other failures are reported.
                App.ShowError(ex)
            End Try
        End Sub

        Sub StartLoading()
            Try
                ' A fresh thread is created on each call. IsBackground keeps it from holding the
                ' process open when the application exits.
                _updateThread = New System.Threading.Thread(_updateThreadStart)
                With _updateThread
                    .IsBackground = True
                    .Name = "LoadTasksGridThread"
                    .Start()
                End With
            Catch ex As Exception
                App.ShowError(ex)
            End Try
        End Sub

#Region "Grid Events"

        Sub DataBindToDataGrid()
            ' Binding raises InitializeLayout and then InitializeRow for each row.
            TasksGrid.DataSource = _issuesInfo
            If TasksGrid.Rows.Count > 0 Then
                ' Setting ActiveRow raises AfterRowActivate, so the first issue's HTML page is
                ' built right after each load.
                TasksGrid.ActiveRow = TasksGrid.Rows(0)
            End If
        End Sub

        Shared Sub UpdateDataSource(ByVal grid As UltraGrid, ByVal datasource As Object)
        End Sub


        'Set Initial Grid Layout Look
        Private Sub TasksGrid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles TasksGrid.InitializeLayout
            ' Columns are looked up by key, so these names must match the column keys the bound
            ' IssuesInfo array produces.
            Dim band As UltraGridBand = Me.TasksGrid.DisplayLayout.Bands(0)
            With band
                .Columns.Item("StatusID").Header.Fixed = True
                ' Fixed headers pin the icon and ID columns during horizontal scrolling. The
                ' 13-pixel limit suits the icon column, which gets an image in InitializeRow.
                .Columns.Item("StatusID").Header.Column.MaxWidth = 13

                .Columns.Item("TypeID").Header.Fixed = True
                .Columns.Item("TypeID").Header.Column.MaxWidth = 13

                .Columns.Item("PriorityID").Header.Fixed = True
                .Columns.Item("PriorityID").Header.Column.MaxWidth = 13

                .Columns.Item("IssueID").Header.Fixed = True
                .Columns.Item("IssueID").Header.Column.MaxWidth = 45

                .Columns.Item("DateAssigned").Header.Fixed = True
                .Columns.Item("DateAssigned").Header.Column.MaxWidth = 80
                .Columns.Item("DateAssigned").Header.Column.MinWidth = 80

                .Columns.Item("DateDue").Header.Column.MinWidth = 80
            End With

            With e.Layout.Override
                .SelectedRowAppearance.BackColor = Color.White
                .SelectedRowAppearance.ForeColor = Color.Blue
                .RowAppearance.BackColor = Color.White
                .SelectedCellAppearance.BackColor = Color.LemonChiffon
                .SelectedCellAppearance.ForeColor = Color.DarkBlue
                .RowPreviewAppearance.BorderColor = Color.White
                .RowSizing = RowSizing.AutoFixed
                .ActiveRowAppearance.BackColor = Color.LemonChiffon
                ' Clicking any cell selects the whole row rather than a single cell.
                .CellClickAction = CellClickAction.RowSelect
                .BorderStyleRow = UIElementBorderStyle.Dotted
            End With

            TasksGrid.BackColor = Color.White
        End Sub

        Private Sub TasksGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles TasksGrid.InitializeRow
            ' The integer given to Appearance.Image is an index into the grid's image list. For
            ' example, TypeID "2" shows image 1, and a value that matches no case shows no image.
            Select Case e.Row.Cells("TypeID").Value
                Case "1"
                    e.Row.Cells("TypeID").Appearance.Image = 0
                Case "2"
                    e.Row.Cells("TypeID").Appearance.Image = 1
                Case "3"
                    e.Row.Cells("TypeID").Appearance.Image = 2
            End Select
            Select Case e.Row.Cells("PriorityID").Value
                Case "1"
                    ' Priorities "1" and "2" deliberately share image 3.
                    e.Row.Cells("PriorityID").Appearance.Image = 3
                Case "2"
                    e.Row.Cells("PriorityID").Appearance.Image = 3
                Case "3"
                    e.Row.Cells("PriorityID").Appearance.Image = 4
                Case "4"
                    e.Row.Cells("PriorityID").Appearance.Image = 5
            End Select
            Select Case e.Row.Cells("StatusID").Value
                Case "1"
                    e.Row.Cells("StatusID").Appearance.Image = 10
                Case "2"
                    e.Row.Cells("StatusID").Appearance.Image = 8
                Case "3"
                    e.Row.Cells("StatusID").Appearance.Image = 9
                Case "4"
                    e.Row.Cells("StatusID").Appearance.Image = 6
                Case "5"
                    e.Row.Cells("StatusID").Appearance.Image = 7
            End Select

            ' _issueID is the last activated issue, so after a reload the row with the same
            ' IssueID is selected again as its row initialises.
            If _issueID <> "" Then
                If e.Row.Cells("IssueID").Value = _issueID Then e.Row.Selected = True
            End If

        End Sub

        Private Sub TasksGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles TasksGrid.AfterRowActivate
            Dim row As UltraGridRow

            row = TasksGrid.ActiveRow
            Try
                ' Falls back to the first row when there is no active row. Any failure reading the
                ' cells is reported through App.ShowError.
                If row Is Nothing Then row = TasksGrid.GetRow(ChildRow.First)
                If Not row.Cells Is Nothing Then

                    _issueID = row.Cells("IssueID").Text
                    ' Takes the workspace from the row itself, so later dialogs opened from this
                    ' form use that row's workspace.
                    _workspaceID = row.Cells("WorkspaceID").Text

                    App.CurrentIssueID = _issueID
                    ' The string ID is converted implicitly to the Integer parameter of
                    ' CreateIssuePage.
                    CreateIssuePage(_issueID)
                End If
            Catch ex As Exception
                App.ShowError(ex)
            End Try
        End Sub

        Private Sub TasksGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TasksGrid.DoubleClick
            ' Ignores double-clicks on headers and scrollbars, for example a double-click on a
            ' header while sorting.
            If _gridDoubleClickFlag = True Then
                Exit Sub
            End If
            Dim row As UltraGridRow
            row = TasksGrid.ActiveRow

            If Not row Is Nothing Then
                Try
                    If row Is Nothing Then row = TasksGrid.GetRow(ChildRow.First)

                    _issueID = row.Cells("IssueID").Text
                    Dim objTaskDetails As New TaskDetails
                    objTaskDetails.IssueID = _issueID
                    objTaskDetails.WorkspaceID = _workspaceID
                    ' Only an OK result triggers a reload, and the reload runs on a background
                    ' thread. The row is re-selected through _issueID in InitializeRow.
                    If objTaskDetails.ShowDialog = DialogResult.OK Then
                        _bReLoading = True
                        StartLoading()
                        _bReLoading = False
                    End If
                Catch ex As Exception
                    App.ShowError(ex)
                End Try
            End If
        End Sub

        Private Sub TasksGrid_MouseEnterElement(ByVal sender As System.Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles TasksGrid.MouseEnterElement
            ' The enter and leave handlers test the same two element types, so the flag is set and
            ' cleared symmetrically.
            If TypeOf e.Element Is Infragistics.Win.UltraWinGrid.HeaderUIElement Or TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement Then
                _gridDoubleClickFlag = True
            End If
        End Sub

        Private Sub TasksGrid_MouseLeaveElement(ByVal sender As System.Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles TasksGrid.MouseLeaveElement
            If TypeOf e.Element Is Infragistics.Win.UltraWinGrid.HeaderUIElement Or TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement Then
                _gridDoubleClickFlag = False
            End If
        End Sub

#End Region

        ''' <summary>
        ''' Each call overwrites Issue.xml and Issues.htm in the startup folder and then points the
        ''' browser at the new page. Callers do not use the return value.
        ''' </summary>
        Public Function CreateIssuePage(ByVal issueID As Integer)
            'Create XML & HTML Docs for Webbrowser to display grid content

            Dim issueList As Tracker.Info.IssuesInfo() = _bll.GetIssuesByType(IssuesTypeList.ID, issueID)

            'create the xml doc
            Dim sw As New System.IO.StreamWriter(Application.StartupPath & "\Issue.xml")
            ' The serializer is built from the runtime array type, so the XML root describes the
            ' whole array.
            Dim serializer As New XmlSerializer(issueList.GetType)
            serializer.Serialize(sw, issueList)
            ' Closing flushes and releases the file before XPathDocument opens it for reading
            ' below.
            sw.Close()

            'create the html doc
            Dim writer As XmlTextWriter = Nothing
            Try
                'transform the xml to html
                Dim xpd As New XPath.XPathDocument(Application.StartupPath & "\Issue.xml")
                Dim xslt As New Xsl.XslTransform()
                Dim args As New Xsl.XsltArgumentList()
                ' Passing Nothing as the encoding makes XmlTextWriter write UTF-8 without an
                ' encoding declaration.
                writer = New XmlTextWriter(Application.StartupPath & "\Issues.htm", Nothing)
                xslt.Load(Application.StartupPath & "\Issues.xsl")

                Dim oDateUtilities As New DateParser
                ' The stylesheet reaches the DateParser methods through the "urn:DateParser"
                ' namespace.
                args.AddExtensionObject("urn:DateParser", oDateUtilities)

                xslt.Transform(xpd, args, writer)

                writer.Flush()
                writer.Close()
                ' Clearing the reference after the close keeps Finally from closing it a second
                ' time. Finally still closes the writer when the transform throws.
                writer = Nothing
            Catch err As Exception
                App.ShowError(err)
            Finally
                If writer IsNot Nothing Then writer.Close()
            End Try

            ' Navigation happens even after a transform error, so the browser shows whatever
            ' Issues.htm is on disk.
            wb.Navigate("file://" & Application.StartupPath & "/Issues.htm")

        End Function

#Region "MenuToolbar Events"
        Private Sub ToolbarMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolbarMain.ToolClick
            Select Case e.Tool.Key
                Case "GroupBy"
                    ' Toggles between the Outlook group-by view and the plain vertical view.
                    If TasksGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy Then
                        TasksGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.Vertical
                    Else
                        TasksGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
                    End If
                Case "Export"
                    With sfd
                        .Title = "Enter name of file to save"
                        .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
                        .FileName = ""
                        ' The dialog result is ignored. Because FileName was reset to "" just
                        ' before, a cancelled dialog leaves it empty and skips the export.
                        .ShowDialog()
                        If .FileName <> "" Then
                            ExportExcel.Export(TasksGrid, .FileName)
                            MessageBox.Show("File exported to " & .FileName, App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End With
                Case "Preview"
                    ' The wait cursor stays on for as long as the preview window is open, because
                    ' PrintPreview returns only when that window closes.
                    Me.Cursor = Cursors.WaitCursor
                    TasksGrid.PrintPreview()
                    Me.Cursor = Cursors.Default
                Case "Close"
                    Close()
                Case "NewTask"
                    Dim objTaskDetails As New TaskDetails
                    objTaskDetails.WorkspaceID = _workspaceID
                    If objTaskDetails.ShowDialog = DialogResult.OK Then
                        ' Reloads the grid only when the new-task dialog returns OK.
                        StartLoading()
                    End If
                Case "NewAttach"
                    Dim d As New Attachments
                    If d.ShowDialog = DialogResult.OK Then
                        CType(Me.MdiParent, MainForm).StartLoadingAttachments()
                    End If
                Case "NewTimesheet"
                    Dim d As New TimesheetDetails
                    ' The dialog gets App.CurrentWorkspaceID, while the parent reload below uses
                    ' this form's _workspaceID.
                    d.WorkspaceID = App.CurrentWorkspaceID
                    If d.ShowDialog = DialogResult.OK Then
                        CType(Me.MdiParent, MainForm).StartLoadingTimesheet(_workspaceID)
                    End If
                Case "NewUser"
                    Dim d As New UserDetails
                    If d.ShowDialog = DialogResult.OK Then
                        CType(Me.MdiParent, MainForm).StartLoadingContacts()
                    End If
                Case "Bug", "Tasks", "Suggestions", "Requests"
                    With TasksGrid
                        .Rows.ColumnFilters.ClearAllFilters()
                        ' The tool's Tag plus "*" becomes a Like pattern. For example, Tag "2"
                        ' gives "2*", which keeps TypeID values starting with 2. Earlier filters
                        ' are cleared first, so only one filter is active at a time.
                        Dim tg = e.Tool.SharedProps.Tag & "*"
                        .Rows.ColumnFilters("TypeID").FilterConditions.Add(FilterComparisionOperator.Like, tg)
                    End With

                Case "Working On", "Not Started", "Waiting", "Cancelled", "Completed"
                    With TasksGrid
                        .Rows.ColumnFilters.ClearAllFilters()
                        ' The same single-filter rule applies here, matched against StatusID.
                        Dim tg = e.Tool.SharedProps.Tag & "*"
                        .Rows.ColumnFilters("StatusID").FilterConditions.Add(FilterComparisionOperator.Like, tg)
                    End With

                Case "Critical", "High", "Medium", "Low"
                    With TasksGrid
                        .Rows.ColumnFilters.ClearAllFilters()
                        ' The same single-filter rule applies here, matched against PriorityID.
                        Dim tg = e.Tool.SharedProps.Tag & "*"
                        .Rows.ColumnFilters("PriorityID").FilterConditions.Add(FilterComparisionOperator.Like, tg)
                    End With

                Case "View All Tasks"
                    With TasksGrid
                        ' Clearing the filters with nothing added shows every loaded row again.
                        .Rows.ColumnFilters.ClearAllFilters()
                    End With

                Case "About Tracker ..."
                    Dim f As New About
                    f.ShowDialog()
            End Select
        End Sub

#End Region

    End Class
End Namespace
