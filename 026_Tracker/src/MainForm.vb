' Builds the main window: a workspace tree whose nodes carry "~"-joined tags (workspace ID,
' description, company ID, section), plus side panels for contacts, attachments and a timesheet.
' Activating a section node parses its tag and sets App.CurrentWorkspaceID. When the workspace has
' changed, it reloads the side panels, then activates or creates an MDI child form that it finds
' by reflection from the node text. Contacts and attachments are fetched on background threads
' that store results in fields and marshal back with BeginInvoke to fill the tree or grid. Client
' users see only workspaces of App.CompanyID, and other roles see all of them.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.Reflection
Imports Infragistics.Win.UltraWinTree
Imports Tracker.BusinessLogic
Imports Tracker.Info
Imports Infragistics.Win.UltraWinGrid
Imports System.IO
Imports System.ComponentModel
Namespace Tracker
Public Class MainForm

	Private splash As WinFormsEx.SplashScreen

	''' <summary>
	''' Shows a splash image and the AppStarting cursor while the designer controls are built and
	''' the workspace tree is loaded, then closes the splash and restores the default cursor.
	''' </summary>
	Public Sub New()
		MyBase.New()

		Cursor = Cursors.AppStarting
		' Declared as Object, so the close call below is resolved late, at run time.
		Dim newSplash As Object
		' A relative path, so the bitmap is loaded from the process's current directory.
		Dim splashImage As New Bitmap("Logo.gif")
		newSplash = New WinFormsEx.SplashScreen(splashImage)
		Threading.Thread.Sleep(200)


		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		LoadSettings()
		' Must follow InitializeComponent, because MainMenu is created there.
		LoadMainMenu()

		newSplash.close()
		Cursor = Cursors.Default
	End Sub

#Region " LOAD MAIN MENU "

    ''' <summary>
    ''' Clears and rebuilds the whole tree: one root per workspace with four children, Tasks,
    ''' Contacts, Timeline and Reports. Each child's text must match a form type named
    ''' "Tracker.&lt;Text&gt;Main", because MainMenu_AfterActivate creates forms from that name.
    ''' </summary>
    Public Sub LoadMainMenu()

        MainMenu.Nodes.Clear()
        Dim MyWorkspaces As New BusinessLogic.Workspaces
        Dim myNode As UltraTreeNode
        Dim myNodes As UltraTreeNode
        Dim myWorkspacesInfo As Info.WorkspacesInfo
        Dim thisArray() As Info.WorkspacesInfo

        'Get Workspaces
        If App.Role = Info.RolesTypeList.Client Then
            ' Clients get only their own company's workspaces. Every other role gets the full
            ' list.
            thisArray = MyWorkspaces.GetWorkspaces(Info.WorkspaceTypeList.Company, App.CompanyID)
        Else
            thisArray = MyWorkspaces.GetWorkspaces()
        End If

        For Each myWorkspacesInfo In thisArray

            myNode = MainMenu.Nodes.Add(myWorkspacesInfo.WorkspaceID, myWorkspacesInfo.Description)
            ' The numbers are indexes into the tree's image list.
            myNode.LeftImages.Add(9)

            ' For workspace 5 "Sales" of company 3 the root tag is "5~Sales~3~StartPage". The
            ' "StartPage" section makes MainMenu_AfterActivate skip loading a form.
            myNode.Tag = myWorkspacesInfo.WorkspaceID & "~" & myWorkspacesInfo.Description & "~" & myWorkspacesInfo.CompanyID & "~" & "StartPage"
            ' The key equals the tag, so ActivateNode can find any node from its tag string.
            myNode.Key = myNode.Tag

            'Add main folder components
            'TASKS
            myNodes = myNode.Nodes.Add
            With myNodes
                .LeftImages.Add(10)
                .Text = "Tasks"
                ' For example "5~Sales~3~Tasks". The fourth field names the section.
                .Tag = myWorkspacesInfo.WorkspaceID & "~" & myWorkspacesInfo.Description & "~" & myWorkspacesInfo.CompanyID & "~" & "Tasks"
                .Key = .Tag
            End With

            'CONTACTS
            myNodes = myNode.Nodes.Add
            With myNodes
                .LeftImages.Add(7)
                .Text = "Contacts"
                .Tag = myWorkspacesInfo.WorkspaceID & "~" & myWorkspacesInfo.Description & "~" & myWorkspacesInfo.CompanyID & "~" & "Contacts"
                .Key = .Tag
            End With

            'TIMELINE
            myNodes = myNode.Nodes.Add
            With myNodes
                .LeftImages.Add(6)
                .Text = "Timeline"
                .Tag = myWorkspacesInfo.WorkspaceID & "~" & myWorkspacesInfo.Description & "~" & myWorkspacesInfo.CompanyID & "~" & "Timeline"
                .Key = .Tag
            End With

            'REPORTS
            myNodes = myNode.Nodes.Add
            With myNodes
                .LeftImages.Add(12)
                .Text = "Reports"
                .Tag = myWorkspacesInfo.WorkspaceID & "~" & myWorkspacesInfo.Description & "~" & myWorkspacesInfo.CompanyID & "~" & "Reports"
                .Key = .Tag
            End With

        Next

        ' Only the first workspace is expanded. The others stay collapsed.
        If MainMenu.Nodes.Count > 0 Then MainMenu.Nodes(0).ExpandAll()

    End Sub

    ''' <summary>
    ''' Fills the toolbar's "WorkspacesCombo" with the same role-filtered workspace list, with the
    ''' ID as the value and the description as the text, then selects the first entry.
    ''' </summary>
    Public Sub LoadWorkspaces()
        Dim myWorkspaces As ComboBoxTool
        myWorkspaces = Me.ToolbarMain.Tools.Item("WorkspacesCombo")

        myWorkspaces.ValueList.ResetValueListItems()
        myWorkspaces.Text = String.Empty
        If Not (myWorkspaces Is Nothing) Then
            Dim workspacesLogic As New BusinessLogic.Workspaces
            Dim myWorkspacesInfo As Info.WorkspacesInfo
            Dim thisArray() As Info.WorkspacesInfo

            If App.Role = Info.RolesTypeList.Client Then
                thisArray = workspacesLogic.GetWorkspaces(Info.WorkspaceTypeList.Company, App.CompanyID)
            Else
                thisArray = workspacesLogic.GetWorkspaces()
            End If

            For Each myWorkspacesInfo In thisArray

                myWorkspaces.ValueList.ValueListItems.Add(myWorkspacesInfo.WorkspaceID, myWorkspacesInfo.Description)

            Next

            myWorkspaces.SelectedIndex = 0
        End If
    End Sub

#End Region

#Region " SETTINGS, LOAD AND SAVE "

	Private Sub LoadSettings()
	End Sub

	Private Sub SaveSettings()
	End Sub

	''' <summary>
	''' A Yes answer saves settings and ends the message loop with ExitThread. Any other answer sets
	''' e.Cancel, which keeps the window open.
	''' </summary>
	Private Sub MainForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		If MessageBox.Show("Are you sure you want to close Tracker?", App.MessageCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
			Cursor = Cursors.WaitCursor
			SaveSettings()
			Application.ExitThread()
        Else
            e.Cancel = True
        End If
	End Sub

#End Region

#Region " TOOLBAR COMMANDS "

    ''' <summary>
    ''' Dispatches on the tool key. The strings must match the keys defined for the toolbar tools,
    ''' including the literal "About Tracker ..." key.
    ''' </summary>
    Private Sub ToolbarMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolbarMain.ToolClick

        'PROCESS
        Select Case e.Tool.Key

            '_____________________________________________
            'ADMINISTRATION Shortcuts
            Case "Exit"
                Me.Close()

            Case "NewWorkspace"
                Dim myWorkspaceView As WorkspaceDetails
                myWorkspaceView = New WorkspaceDetails
                ' Only an OK result from the workspace dialog rebuilds the tree, so a newly saved
                ' workspace appears in it.
                If myWorkspaceView.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LoadMainMenu()
                End If

            Case "NewCompany"
                Dim myCompanyView As CompanyDetails
                myCompanyView = New CompanyDetails
                myCompanyView.ShowDialog()

            Case "Options"
                Dim myAdminView As Admin
                myAdminView = New Admin
                myAdminView.ShowDialog()

            Case "About Tracker ..."
                Dim myAboutView As About
                myAboutView = New About
                myAboutView.ShowDialog()

        End Select

    End Sub

    ''' <summary>
    ''' Expects a key in the "ID~Description~CompanyID~Section" form built by LoadMainMenu. It makes
    ''' that node active and selected, then focuses the tree.
    ''' </summary>
    Public Function ActivateNode(ByVal nodeKey As String)
        With MainMenu
            .ActiveNode = .GetNodeByKey(nodeKey)
            .ActiveNode.Selected = True
            .Focus()
        End With
    End Function

#End Region

#Region " MAIN MENU "

    ''' <summary>
    ''' Nodes without a tag are ignored. For others, the tag fields are: index 0 the workspace ID, 1
    ''' the description, 3 the section.
    ''' </summary>
    Private Sub MainMenu_AfterActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles MainMenu.AfterActivate
        Dim myInfo As String()
        Dim myNewCursor As Cursor
        Dim formInstance As Form
        Dim myObject As Object
        Dim formType As Type
        Dim myAssembly As Assembly

        If e.TreeNode.Tag Is Nothing Then
            'IGNORE SELECTION
        Else

            Try
                'Rebuild
                myInfo = Split(e.TreeNode.Tag.ToString, "~")

                'Activate root folder
                If myInfo(3) = "StartPage" Then Exit Sub

                ' Keeps the current cursor so it can be put back after the wait cursor, including
                ' on the early exit when an open child is reused.
                myNewCursor = Cursor.Current
                Cursor = Cursors.WaitCursor

                'Destination Info
                TopLabel.Text = e.TreeNode.Text & " - " & myInfo(1)

                'Store for later inheritance
                Me.Tag = e.TreeNode.Tag

                ' The side panels reload only when the workspace changes. Switching between Tasks
                ' and Reports of the same workspace leaves the contacts, attachments and timesheet
                ' as they are.
                If App.CurrentWorkspaceID <> myInfo(0) Then
                    ' The new workspace's ID is set here, on every change, so that the panel
                    ' loads below read it.
                    App.CurrentWorkspaceID = CType(myInfo(0), Integer)

                    'Load data into contacts tree
                    LoadContacts()

                    'load data into attachments grid
                    StartLoadingAttachments()

                    'loadDataIntoTimesheet
                    StartLoadingTimesheet(myInfo(0))
                End If
                App.CurrentWorkspaceID = CType(myInfo(0), Integer)

                'Now locate the appropriate form
                Try

					' search existing child windows to see if it is already open (also eliminates reloading sidelists).
					For Each formInstance In Me.MdiChildren
						If (formInstance.Text = TopLabel.Text) Then
							formInstance.Activate()
							Cursor = myNewCursor
							Exit Sub
						End If
					Next
                    ' no child form found. Load it.

					myAssembly = Assembly.LoadFrom(Reflection.Assembly.GetExecutingAssembly.CodeBase)

					'Load myObject
					formType = myAssembly.GetType("Tracker." & e.TreeNode.Text & "Main")

                        'Create Instance and Activate
                        myObject = System.Activator.CreateInstance(formType)
						' The created object is converted to Form here. A type that is not a Form
						' throws, and the inner Catch reports it.
						formInstance = myObject

						' The child receives the node's tag so it can read the workspace and
						' section itself.
						formInstance.Tag = e.TreeNode.Tag
						formInstance.Text = TopLabel.Text
						' Making the form an MDI child keeps it in MdiChildren, which is what the
						' caption search above scans on later activations.
						formInstance.MdiParent = Me
						formInstance.Show()

				Catch ex As Exception

					App.ShowError(ex)

				End Try

				Cursor = myNewCursor
			Catch ex As Exception

			End Try

		End If
    End Sub

    'Populate Hot Contacts
    Public Sub LoadContacts()

        ' Runs either on the UI thread from MainMenu_AfterActivate or on the "LoadHotContacts"
        ' worker thread. It fetches the users of App.CurrentWorkspaceID into _usersInfo, then
        ' posts PopulateContactsTree to the UI thread.
        Dim myInfo As String() = Split(Me.Tag, "~")

        'CONTACTS
        Try
            _usersInfo = _bllContacts.GetUserByType(Info.UserTypeList.Workspace, App.CurrentWorkspaceID)
            ' BeginInvoke throws ObjectDisposedException or InvalidOperationException when the
            ' form is disposed or has no handle, such as during shutdown. Those two are ignored,
            ' and only other errors are shown.
            Me.BeginInvoke(_callPopulateContactsTree)
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        Catch ex As Exception
            App.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after LoadContacts. Each user becomes a node showing the full name,
    ''' with one multiline child that lists email, date added and role. Both nodes carry the UserID
    ''' tag, so double-clicking either one opens the same user.
    ''' </summary>
    Public Sub PopulateContactsTree()

        HotContactsTree.Nodes.Clear()

        Dim _thisNode As UltraTreeNode
        Dim _thisSubNode As UltraTreeNode
        Dim _userInfo As UsersInfo
        Dim _enumType As Type
        Dim _roleString As String
        Dim _contactText As String
        Dim _contactKey As String

        For Each _userInfo In _usersInfo

            _contactKey = _userInfo.UserID
            _thisNode = HotContactsTree.Nodes.Add(_userInfo.UserID, _userInfo.FirstName & " " & _userInfo.LastName)
            _thisNode.Tag = _userInfo.UserID

            'Level 2 attributes
            '--------------------------------------------------(begin)
            _contactText = String.Empty
            _contactText = _contactText + _userInfo.Email & vbNewLine
            _contactText = _contactText + "Date Added: " & _userInfo.DateAdded & vbNewLine
            _enumType = GetType(Info.RolesTypeList)
            ' Converts the numeric RoleID to its RolesTypeList name. A value that is not defined
            ' in the enum gives Nothing, which leaves the role text blank.
            _roleString = System.Enum.GetName(_enumType, Convert.ToInt32(_userInfo.RoleID))
            _contactText = _contactText + "User Role: " & _roleString & vbNewLine

            _thisSubNode = _thisNode.Nodes.Add(String.Empty, _contactText)
            _thisSubNode.Tag = _userInfo.UserID
            With _thisSubNode.Override
                .Multiline = DefaultableBoolean.True
                .MaxLabelWidth = 300
                .MaxLabelHeight = 200
                .LabelEdit = DefaultableBoolean.False
                .NodeSpacingBefore = 5
                .NodeSpacingAfter = 5
                .NodeAppearance.BackColor = Color.White
                .NodeAppearance.ForeColor = Color.Black
                .NodeAppearance.BorderColor = Color.White
                .BorderStyleNode = UIElementBorderStyle.None
            End With
            '--------------------------------------------------(end)

        Next

        HotContactsTree.ExpandAll()

    End Sub

    ''' <summary>
    ''' _currentNode holds the tag of the last activated node, which is a UserID. An OK result from
    ''' the details dialog reloads the contacts on a background thread.
    ''' </summary>
    Private Sub HotContactsTree_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles HotContactsTree.DoubleClick
        Dim myUserDetails As UserDetails

        ' The flag is true while the pointer is over a header or scroll bar, so double-clicking
        ' those does not open a user.
        If _treeDoubleClickFlag Then Exit Sub
        myUserDetails = New UserDetails
        myUserDetails.UserID = CType(_currentNode, Integer)
        If myUserDetails.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.StartLoadingContacts()
        End If
    End Sub

    Private Sub HotContactsTree_AfterActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles HotContactsTree.AfterActivate
        _currentNode = e.TreeNode.Tag
    End Sub

    Private Sub HotContactsTree_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles HotContactsTree.MouseLeaveElement
        If (TypeOf e.Element Is Infragistics.Win.HeaderUIElementBase) Or _
           (TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement) Then _treeDoubleClickFlag = False
    End Sub

    ''' <summary>
    ''' Sets the flag on entering a header or scroll bar. MouseLeaveElement clears it again on
    ''' leaving.
    ''' </summary>
    Private Sub HotContactsTree_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles HotContactsTree.MouseEnterElement
        If (TypeOf e.Element Is Infragistics.Win.HeaderUIElementBase) Or _
           (TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement) Then _treeDoubleClickFlag = True
    End Sub

    'Populate the ATTACHMENTS GRID
    Public Sub LoadAttachments()

        ' Same pattern as LoadContacts: fetches the workspace's issue attachments into
        ' _attachInfo, then posts BindAttachments to the UI thread.
        Dim myInfo As String() = Split(Me.Tag, "~")

        Try
            _attachInfo = _bllAttach.GetIssueAttachmentsByWorkspace(App.CurrentWorkspaceID)
            Me.BeginInvoke(_callDataBindAttachments)
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        Catch ex As Exception
            App.ShowError(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Runs on the UI thread, where grid binding must happen. It binds the array most recently
    ''' stored by LoadAttachments.
    ''' </summary>
    Public Sub BindAttachments()
        AttachmentsGrid.DataSource = _attachInfo
    End Sub

    Private Sub AttachmentsGrid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles AttachmentsGrid.InitializeLayout
        With e.Layout.Override
            .ColumnAutoSizeMode = ColumnAutoSizeMode.VisibleRows
            .SelectedRowAppearance.BackColor = Color.White
            .SelectedRowAppearance.ForeColor = Color.Blue
            .RowAppearance.BackColor = Color.White
            .SelectedCellAppearance.BackColor = Color.LemonChiffon
            .SelectedCellAppearance.ForeColor = Color.DarkBlue
            .RowPreviewAppearance.BorderColor = Color.White
            .RowSizing = RowSizing.AutoFixed
            .ActiveRowAppearance.BackColor = Color.LemonChiffon
            .CellClickAction = CellClickAction.RowSelect
            .BorderStyleRow = UIElementBorderStyle.Solid
            .BorderStyleCell = UIElementBorderStyle.None
        End With
        AttachmentsGrid.BackColor = Color.White
    End Sub

    Private Sub AttachmentsGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles AttachmentsGrid.InitializeRow
        ' Puts image 15 from the grid's image list on each row's IssueID cell. The data must
        ' supply an "IssueID" column.
        e.Row.Cells("IssueID").Appearance.Image = 15
    End Sub

    ''' <summary>
    ''' Opens the active row's "FilePath" with the program the system associates with that file
    ''' type. A path that no longer exists produces a message instead.
    ''' </summary>
    Private Sub AttachmentsGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttachmentsGrid.DoubleClick
        Dim myRow As UltraGridRow
        If _gridDoubleClickFlag Then Exit Sub

        myRow = AttachmentsGrid.ActiveRow
        If myRow Is Nothing = False Then
            Try

                If myRow Is Nothing Then myRow = AttachmentsGrid.GetRow(ChildRow.First)

                _issueAttachmentPath = myRow.Cells("FilePath").Text
                If File.Exists(_issueAttachmentPath) Then
                    Process.Start(_issueAttachmentPath)
                Else
                    MessageBox.Show("Cannot find file!", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception

                App.ShowError(ex)

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same header and scroll bar guard as the contacts tree, kept in _gridDoubleClickFlag for the
    ''' grid.
    ''' </summary>
    Private Sub AttachmentsGrid_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles AttachmentsGrid.MouseEnterElement
        If (TypeOf e.Element Is Infragistics.Win.UltraWinGrid.HeaderUIElement) Or _
           (TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement) Then _gridDoubleClickFlag = True
    End Sub

    Private Sub AttachmentsGrid_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles AttachmentsGrid.MouseLeaveElement
        If (TypeOf e.Element Is Infragistics.Win.UltraWinGrid.HeaderUIElement) Or _
           (TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement) Then _gridDoubleClickFlag = False
    End Sub

#End Region

#Region " TIMESHEET "

    ''' <summary>
    ''' Replaces whatever is in the timesheet panel with a new TimesheetControl for the given
    ''' workspace. The string ID must convert to Integer, or CType throws.
    ''' </summary>
    Public Sub StartLoadingTimesheet(ByVal WorkspaceID As String)

        If Me.panelTimesheets.Controls.Count > 0 Then panelTimesheets.Controls.Clear()

        'Activate new control
        Dim timesheet As New TimesheetControl
        With timesheet
            .WorkspaceID = CType(WorkspaceID, Integer)
            .Dock = DockStyle.Fill
        End With

		'Add control to client area
		panelTimesheets.Controls.Add(timesheet)

	End Sub

#End Region

#Region " THREADING "

    Private _bllContacts As New BusinessLogic.Users
    ''' <summary>
    ''' Written by the worker thread and read by PopulateContactsTree on the UI thread. BeginInvoke
    ''' orders the write before the read.
    ''' </summary>
    Private _usersInfo() As Info.UsersInfo
    Private _contactThread As System.Threading.Thread
    ''' <summary>
    ''' The delegates are created once with the form and reused for every thread start and
    ''' BeginInvoke call.
    ''' </summary>
    Private _contactThreadStart As New Threading.ThreadStart(AddressOf LoadContacts)
    Private _callPopulateContactsTree As New System.Windows.Forms.MethodInvoker(AddressOf PopulateContactsTree)
    Private _treeDoubleClickFlag As Boolean
    Private _currentNode As String

    ''' <summary>
    ''' Starts a new background thread on each call. Background threads do not keep the process
    ''' running after the main window exits.
    ''' </summary>
    Public Sub StartLoadingContacts()

        Try
            'Spin ...
            _contactThread = New Threading.Thread(_contactThreadStart)
            With _contactThread
                .IsBackground = True
                .Name = "LoadHotContacts"
                .Start()
            End With

        Catch ex As Exception

            App.ShowError(ex)

        End Try

    End Sub

    Private _bllAttach As New BusinessLogic.IssueAttachments
    ''' <summary>
    ''' Shared between threads in the same way as _usersInfo: filled by LoadAttachments, then bound
    ''' by BindAttachments.
    ''' </summary>
    Private _attachInfo() As Info.IssueAttachmentsInfo
    Private _attachThread As System.Threading.Thread
    Private _attachThreadStart As New Threading.ThreadStart(AddressOf LoadAttachments)
    Private _callDataBindAttachments As New System.Windows.Forms.MethodInvoker(AddressOf BindAttachments)
    Private _gridDoubleClickFlag As Boolean
    Private _issueAttachmentPath As String
    Private _issueAttachmentID As String

    ''' <summary>
    ''' Same as StartLoadingContacts, but runs LoadAttachments on a thread named
    ''' "LoadAttachmentsGridThread".
    ''' </summary>
    Public Sub StartLoadingAttachments()

        Try
            'Spin ...
            _attachThread = New Threading.Thread(_attachThreadStart)
            With _attachThread
                .IsBackground = True
                .Name = "LoadAttachmentsGridThread"
                .Start()
            End With

        Catch ex As Exception

            App.ShowError(ex)

        End Try

    End Sub

#End Region

#Region " WINDOWS EVENTS "

    ''' <summary>
    ''' Minimizing hides the form, so only the tray icon remains.
    ''' </summary>
    Private Sub MainForm_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles between the two states. A hidden, minimized form becomes visible and maximized, and
    ''' a visible form becomes hidden and minimized.
    ''' </summary>
    Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        Me.Cursor = Cursors.AppStarting
        If Not (Me.Visible) Then Me.Visible = True Else Me.Visible = False
        If (Me.WindowState = FormWindowState.Minimized) Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Minimized
        End If
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
End Namespace
