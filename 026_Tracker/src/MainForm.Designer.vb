Namespace Tracker
Partial Class MainForm
	Inherits System.Windows.Forms.Form

	Friend WithEvents MDIManager As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
	Friend WithEvents ImageListSmall As System.Windows.Forms.ImageList
	Friend WithEvents MainMenu As Infragistics.Win.UltraWinTree.UltraTree
	Friend WithEvents ImageListLarge As System.Windows.Forms.ImageList
	Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
	Friend WithEvents DockManager As Infragistics.Win.UltraWinDock.UltraDockManager
	Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
	Friend WithEvents UltraInkProvider1 As Infragistics.Win.Ink.UltraInkProvider
	Friend WithEvents WindowDockingArea5 As Infragistics.Win.UltraWinDock.WindowDockingArea
	Friend WithEvents WindowDockingArea3 As Infragistics.Win.UltraWinDock.WindowDockingArea
	Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _MainFormUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
	Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _MainFormUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
	Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _MainFormUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
	Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _MainFormUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
	Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
	Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
	Friend WithEvents WindowDockingArea6 As Infragistics.Win.UltraWinDock.WindowDockingArea
	Friend WithEvents panelTimesheets As System.Windows.Forms.Panel
	Friend WithEvents _MainFormAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
	Friend WithEvents ToolbarMain As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
	Friend WithEvents TopLabel As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents DockableWindow6 As Infragistics.Win.UltraWinDock.DockableWindow
	Friend WithEvents HotContactsTree As Infragistics.Win.UltraWinTree.UltraTree
	Friend WithEvents AttachmentsGrid As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents WindowDockingArea4 As Infragistics.Win.UltraWinDock.WindowDockingArea
	Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
	Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
	Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
	Friend WithEvents DockableWindow5 As Infragistics.Win.UltraWinDock.DockableWindow

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim StartPageNode As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
		Dim WorkspacesImageList As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
		Dim TasksMainNode As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
		Dim ContactsMainNode As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
		Dim TimelineMainNode As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
		Dim TimesheetMainNode As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
		Dim ReportsMainNode As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
		Dim ToolsMainNode As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
		Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
		Dim Override2 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Override3 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
		Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
		Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IssueID", 0, Nothing, 82104200, 0, 0)
		Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DateAdded", 1, Nothing, 82104200, 1, 0)
		Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FileName", 2, Nothing, 82104200, 2, 0)
		Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FilePath", 3, Nothing, 82104200, 3, 0)
		Dim UltraGridGroup1 As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("NewGroup0", 82104200)
		Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
		Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
		Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
		Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Folders")
		Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
		Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
		Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
		Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
		Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
		Dim PopupMenuTool19 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
		Dim PopupMenuTool20 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("NotifyIconMenu")
		Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Workspaces")
		Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("WorkspacesCombo")
		Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
		Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Navigation")
		Dim PopupMenuTool22 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("COpyFile")
		Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
		Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
		Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
		Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
		Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Favorites")
		Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
		Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewWorkspace")
		Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewCompany")
		Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Options")
		Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
		Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About this Page ...")
		Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
		Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("WorkspacesCombo")
		Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
		Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Back")
		Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ListTool1 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("BackList")
		Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("NewItem")
		Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ListTool2 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("ForwardList")
		Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Up")
		Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Search")
		Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ViewStyle")
		Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ListTool3 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
		Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
		Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ListTool4 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("BackList")
		Dim ListTool5 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("ForwardList")
		Dim ListTool6 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
		Dim ListToolItem1 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewTask")
		Dim ListToolItem2 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewTimesheet")
		Dim ListToolItem3 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewAttachment")
		Dim ListToolItem4 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewUser")
		Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
		Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Folders", "Folders")
		Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Options")
		Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("COpyFile")
		Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewWorkspace")
		Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewCompany")
		Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
		Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
		Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
		Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewWorkspace")
		Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewCompany")
		Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
		Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
		Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About this Page ...")
		Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
		Dim MdiWindowListTool4 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MdiListTool")
		Dim MdiWindowListTool7 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MdiListTool")
		Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
		Dim PopupMenuTool21 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("NotifyIconMenu")
		Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
		Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewCompany")
		Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewWorkspace")
		Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
		Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim DockArea As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("e24d201d-4a91-4949-9a82-ae43e4aa1459"))
		Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("fc1b6737-855c-4fba-895e-ad1388e21a7f"), New System.Guid("e1454fbf-1b4c-402a-8629-f136dba4e21e"), -1, New System.Guid("e24d201d-4a91-4949-9a82-ae43e4aa1459"), 0)
		Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim DockableGroupPane2 As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane(New System.Guid("856f7a52-a598-48ea-9bca-19f8f2f05acf"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("e24d201d-4a91-4949-9a82-ae43e4aa1459"), -1)
		Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("de0f1e60-97ea-44a1-8a0d-65eccc4a314c"), New System.Guid("0c344511-2271-4cf7-8bdb-f9988bf1ef5b"), -1, New System.Guid("856f7a52-a598-48ea-9bca-19f8f2f05acf"), 0)
		Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("00286056-f69f-4477-8c5f-e1caaabc259a"), New System.Guid("0c344511-2271-4cf7-8bdb-f9988bf1ef5b"), -1, New System.Guid("856f7a52-a598-48ea-9bca-19f8f2f05acf"), 1)
		Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim DockArea2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("367ae1c8-fae8-4beb-a4b9-b1e202711b86"))
		Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9127b573-4eed-4b08-aa9f-cb54d3e70e34"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("367ae1c8-fae8-4beb-a4b9-b1e202711b86"), -1)
		Dim DockArea3 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("b18f430c-5216-4e0c-ab17-436bc75ff7ab"))
		Dim DockableControlPane5 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("991af7b1-93b2-4bb2-a9cc-2045a3f7dab3"), New System.Guid("97057947-2a80-4053-8d5a-5b97406237db"), -1, New System.Guid("b18f430c-5216-4e0c-ab17-436bc75ff7ab"), 1)
		Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim DockArea4 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("97057947-2a80-4053-8d5a-5b97406237db"))
		Dim DockArea5 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("e1454fbf-1b4c-402a-8629-f136dba4e21e"))
		Dim DockArea6 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("0c344511-2271-4cf7-8bdb-f9988bf1ef5b"))
		Me.MainMenu = New Infragistics.Win.UltraWinTree.UltraTree()
		Me.ImageListSmall = New System.Windows.Forms.ImageList(Me.components)
		Me.HotContactsTree = New Infragistics.Win.UltraWinTree.UltraTree()
		Me.AttachmentsGrid = New Infragistics.Win.UltraWinGrid.UltraGrid()
		Me.TopLabel = New Infragistics.Win.Misc.UltraLabel()
		Me.ImageListLarge = New System.Windows.Forms.ImageList(Me.components)
		Me.panelTimesheets = New System.Windows.Forms.Panel()
		Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
		Me.ToolbarMain = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
		Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
		Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me.MDIManager = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
		Me.UltraInkProvider1 = New Infragistics.Win.Ink.UltraInkProvider(Me.components)
		Me.DockManager = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
		Me._MainFormUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
		Me._MainFormUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
		Me._MainFormUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
		Me._MainFormUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
		Me._MainFormAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
		Me.WindowDockingArea4 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
		Me.DockableWindow6 = New Infragistics.Win.UltraWinDock.DockableWindow()
		Me.DockableWindow5 = New Infragistics.Win.UltraWinDock.DockableWindow()
		Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
		Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
		Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow()
		Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow()
		Me.WindowDockingArea6 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
		Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
		Me.WindowDockingArea3 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
		Me.WindowDockingArea5 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
		CType(Me.MainMenu, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.HotContactsTree, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.AttachmentsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MDIManager, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraInkProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DockManager, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.WindowDockingArea4.SuspendLayout()
		Me.DockableWindow6.SuspendLayout()
		Me.DockableWindow5.SuspendLayout()
		Me.DockableWindow2.SuspendLayout()
		Me.WindowDockingArea1.SuspendLayout()
		Me.DockableWindow4.SuspendLayout()
		Me.DockableWindow3.SuspendLayout()
		Me.WindowDockingArea6.SuspendLayout()
		Me.SuspendLayout()
		'
		'MainMenu
		'
		Appearance1.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.MainMenu.Appearance = Appearance1
		Me.MainMenu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
		Me.MainMenu.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MainMenu.FullRowSelect = True
		Me.MainMenu.HideSelection = False
		Me.MainMenu.ImageList = Me.ImageListSmall
		Me.MainMenu.Location = New System.Drawing.Point(0, 28)
		Me.MainMenu.Name = "MainMenu"
		StartPageNode.Key = "StartPage"
		StartPageNode.LeftImages.Add(CType(WorkspacesImageList.GetObject("resource"), System.Object))
		TasksMainNode.Key = "TasksMain"
		TasksMainNode.LeftImages.Add(CType(WorkspacesImageList.GetObject("resource1"), System.Object))
		TasksMainNode.Tag = "Tasks"
		TasksMainNode.Text = "Tasks"
		ContactsMainNode.Key = "ContactsMain"
		ContactsMainNode.LeftImages.Add(CType(WorkspacesImageList.GetObject("resource2"), System.Object))
		ContactsMainNode.Tag = "Contacts"
		ContactsMainNode.Text = "Contacts"
		TimelineMainNode.Key = "TimelineMain"
		TimelineMainNode.LeftImages.Add(CType(WorkspacesImageList.GetObject("resource3"), System.Object))
		TimelineMainNode.Tag = "Timeline"
		TimelineMainNode.Text = "Timeline"
		TimesheetMainNode.Key = "TimesheetMain"
		TimesheetMainNode.LeftImages.Add(CType(WorkspacesImageList.GetObject("resource4"), System.Object))
		TimesheetMainNode.Tag = "Timesheets"
		TimesheetMainNode.Text = "Timesheets"
		ReportsMainNode.Key = "ReportsMain"
		ReportsMainNode.LeftImages.Add(CType(WorkspacesImageList.GetObject("resource5"), System.Object))
		ReportsMainNode.Tag = "Reports"
		ReportsMainNode.Text = "Reports"
		ToolsMainNode.Key = "ToolsMain"
		ToolsMainNode.LeftImages.Add(CType(WorkspacesImageList.GetObject("resource6"), System.Object))
		ToolsMainNode.Tag = "Tools"
		ToolsMainNode.Text = "Tools"
		StartPageNode.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {TasksMainNode, ContactsMainNode, TimelineMainNode, TimesheetMainNode, ReportsMainNode, ToolsMainNode})
		Override1.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
		Override1.UseEditor = Infragistics.Win.DefaultableBoolean.[True]
		StartPageNode.Override = Override1
		StartPageNode.Tag = "Start Page"
		StartPageNode.Text = "Start Page"
		Me.MainMenu.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {StartPageNode})
		Override2.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
		Me.MainMenu.Override = Override2
		Me.MainMenu.Size = New System.Drawing.Size(305, 198)
		Me.UltraStatusBar1.SetStatusBarText(Me.MainMenu, "Tracker Main Menu")
		Me.MainMenu.TabIndex = 30
		'
		'ImageListSmall
		'
		Me.ImageListSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.ImageListSmall.ImageSize = New System.Drawing.Size(16, 16)
		Me.ImageListSmall.ImageStream = CType(WorkspacesImageList.GetObject("ImageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageListSmall.TransparentColor = System.Drawing.Color.Transparent
		'
		'HotContactsTree
		'
		Appearance13.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.HotContactsTree.Appearance = Appearance13
		Me.HotContactsTree.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.HotContactsTree.FullRowSelect = True
		Me.HotContactsTree.Location = New System.Drawing.Point(0, 28)
		Me.HotContactsTree.Name = "HotContactsTree"
		Appearance14.BackColor = System.Drawing.Color.LemonChiffon
		Appearance14.ForeColor = System.Drawing.Color.Blue
		Override3.ActiveNodeAppearance = Appearance14
		Appearance15.BackColor = System.Drawing.Color.LemonChiffon
		Appearance15.ForeColor = System.Drawing.Color.Blue
		Override3.SelectedNodeAppearance = Appearance15
		Me.HotContactsTree.Override = Override3
		Me.HotContactsTree.Size = New System.Drawing.Size(305, 290)
		Me.HotContactsTree.TabIndex = 50
		'
		'AttachmentsGrid
		'
		Me.AttachmentsGrid.DisplayLayout.AutoFitColumns = True
		UltraGridBand1.AutoPreviewEnabled = True
		UltraGridBand1.AutoPreviewField = "FilePath"
		UltraGridBand1.ColHeadersVisible = False
		UltraGridColumn1.Width = 203
		UltraGridColumn2.Width = 51
		UltraGridColumn3.Width = 123
		UltraGridColumn4.Hidden = True
		UltraGridColumn4.Width = 324
		UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
		UltraGridBand1.GroupHeadersVisible = False
		UltraGridGroup1.Key = "NewGroup0"
		UltraGridBand1.Groups.AddRange(New Infragistics.Win.UltraWinGrid.UltraGridGroup() {UltraGridGroup1})
		UltraGridBand1.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
		UltraGridBand1.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
		UltraGridBand1.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
		UltraGridBand1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
		UltraGridBand1.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
		UltraGridBand1.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
		Me.AttachmentsGrid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
		Me.AttachmentsGrid.DisplayLayout.Override.RowSelectorWidth = 2
		Me.AttachmentsGrid.DisplayLayout.Override.RowSpacingAfter = 0
		Me.AttachmentsGrid.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AttachmentsGrid.ImageList = Me.ImageListSmall
		Me.AttachmentsGrid.Location = New System.Drawing.Point(0, 28)
		Me.AttachmentsGrid.Name = "AttachmentsGrid"
		Me.AttachmentsGrid.Size = New System.Drawing.Size(382, 302)
		Me.UltraStatusBar1.SetStatusBarText(Me.AttachmentsGrid, "Attachments Grid")
		Me.AttachmentsGrid.TabIndex = 57
		'
		'TopLabel
		'
		Appearance16.FontData.SizeInPoints = 14.0!
		Appearance16.ForeColor = System.Drawing.Color.WhiteSmoke
		Appearance16.Image = 2
		Appearance16.TextHAlign = Infragistics.Win.HAlign.Left
		Appearance16.TextVAlign = Infragistics.Win.VAlign.Middle
		Me.TopLabel.Appearance = Appearance16
		Me.TopLabel.BackColor = System.Drawing.SystemColors.ControlDarkDark
		Me.TopLabel.Dock = System.Windows.Forms.DockStyle.Top
		Me.TopLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TopLabel.ImageList = Me.ImageListLarge
		Me.TopLabel.ImageTransparentColor = System.Drawing.Color.White
		Me.TopLabel.Location = New System.Drawing.Point(0, 0)
		Me.TopLabel.Name = "TopLabel"
		Me.TopLabel.Size = New System.Drawing.Size(618, 23)
		Me.TopLabel.TabIndex = 44
		Me.TopLabel.Text = "Tracker Start Page"
		'
		'ImageListLarge
		'
		Me.ImageListLarge.ImageSize = New System.Drawing.Size(32, 32)
		Me.ImageListLarge.ImageStream = CType(WorkspacesImageList.GetObject("ImageListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageListLarge.TransparentColor = System.Drawing.Color.Transparent
		'
		'panelTimesheets
		'
		Me.panelTimesheets.AutoScroll = True
		Me.panelTimesheets.BackColor = System.Drawing.Color.White
		Me.panelTimesheets.Location = New System.Drawing.Point(0, 28)
		Me.panelTimesheets.Name = "panelTimesheets"
		Me.panelTimesheets.Size = New System.Drawing.Size(618, 142)
		Me.panelTimesheets.TabIndex = 65
		'
		'UltraStatusBar1
		'
		Me.UltraStatusBar1.Location = New System.Drawing.Point(0, 646)
		Me.UltraStatusBar1.Name = "UltraStatusBar1"
		UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
		UltraStatusPanel1.Width = 250
		UltraStatusPanel2.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Time
		UltraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
		UltraStatusPanel3.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Progress
		Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3})
		Me.UltraStatusBar1.Size = New System.Drawing.Size(928, 24)
		Me.UltraStatusBar1.TabIndex = 0
		Me.UltraStatusBar1.Text = "Tracker"
		Me.UltraStatusBar1.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2000
		'
		'ToolbarMain
		'
		Me.ToolbarMain.DesignerFlags = 1
		Me.ToolbarMain.DockWithinContainer = Me
		Me.ToolbarMain.ImageTransparentColor = System.Drawing.Color.White
		Me.ToolbarMain.OptionSets.Add(OptionSet1)
		Me.ToolbarMain.ShowFullMenusDelay = 500
		Me.ToolbarMain.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
		UltraToolbar1.DockedColumn = 0
		UltraToolbar1.DockedRow = 0
		UltraToolbar1.IsMainMenuBar = True
		UltraToolbar1.Text = "Main Menu"
		PopupMenuTool17.InstanceProps.Visible = Infragistics.Win.DefaultableBoolean.[False]
		UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool11, PopupMenuTool16, PopupMenuTool17, PopupMenuTool18, PopupMenuTool19, PopupMenuTool20})
		UltraToolbar2.DockedColumn = 1
		UltraToolbar2.DockedRow = 1
		UltraToolbar2.Text = "Workspaces"
		ComboBoxTool2.InstanceProps.Width = 295
		UltraToolbar2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBoxTool2, ButtonTool3})
		UltraToolbar2.Visible = False
		UltraToolbar3.DockedColumn = 0
		UltraToolbar3.DockedRow = 1
		UltraToolbar3.ShowInToolbarList = False
		UltraToolbar3.Text = "Navigation Menu"
		PopupMenuTool22.InstanceProps.IsFirstInGroup = True
		UltraToolbar3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool22})
		Me.ToolbarMain.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
		PopupMenuTool2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
		PopupMenuTool2.SharedProps.Caption = "&File"
		ButtonTool23.InstanceProps.IsFirstInGroup = True
		PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool23})
		PopupMenuTool3.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
		PopupMenuTool3.SharedProps.Caption = "&Edit"
		PopupMenuTool4.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
		PopupMenuTool4.InstanceProps.Visible = Infragistics.Win.DefaultableBoolean.[False]
		PopupMenuTool4.SharedProps.Caption = "&View"
		PopupMenuTool4.SharedProps.Visible = False
		PopupMenuTool5.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
		PopupMenuTool5.SharedProps.Caption = "F&avorites"
		PopupMenuTool6.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
		PopupMenuTool6.SharedProps.Caption = "&Tools"
		ButtonTool4.InstanceProps.IsFirstInGroup = True
		ButtonTool6.InstanceProps.IsFirstInGroup = True
		PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool6})
		PopupMenuTool7.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
		PopupMenuTool7.SharedProps.Caption = "&Help"
		ButtonTool7.InstanceProps.IsFirstInGroup = True
		ButtonTool8.InstanceProps.IsFirstInGroup = True
		PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8})
		ComboBoxTool1.AutoComplete = True
		ComboBoxTool1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
		ComboBoxTool1.SharedProps.Caption = "Workspaces"
		ComboBoxTool1.Text = "Workspaces"
		ValueList1.DropDownListMinWidth = 0
		ComboBoxTool1.ValueList = ValueList1
		PopupMenuTool1.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
		PopupMenuTool1.InstanceProps.Caption = "Back"
		PopupMenuTool1.InstanceProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		Appearance17.Image = CType(WorkspacesImageList.GetObject("Appearance6.Image"), Object)
		PopupMenuTool1.SharedProps.AppearancesSmall.Appearance = Appearance17
		PopupMenuTool1.SharedProps.Caption = "Back"
		PopupMenuTool1.SharedProps.Enabled = False
		PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool1})
		PopupMenuTool8.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
		PopupMenuTool8.InstanceProps.Caption = "Forward"
		PopupMenuTool8.InstanceProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		Appearance18.Image = CType(WorkspacesImageList.GetObject("Appearance7.Image"), Object)
		PopupMenuTool8.SharedProps.AppearancesSmall.Appearance = Appearance18
		PopupMenuTool8.SharedProps.Caption = "New"
		PopupMenuTool8.SharedProps.CustomizerCaption = "Forward"
		PopupMenuTool8.SharedProps.Enabled = False
		PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool2})
		Appearance19.Image = CType(WorkspacesImageList.GetObject("Appearance8.Image"), Object)
		ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance19
		ButtonTool9.SharedProps.Caption = "Up"
		Appearance20.Image = CType(WorkspacesImageList.GetObject("Appearance9.Image"), Object)
		ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance20
		ButtonTool10.SharedProps.Caption = "Search"
		ButtonTool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		Appearance21.Image = CType(WorkspacesImageList.GetObject("Appearance10.Image"), Object)
		PopupMenuTool9.SharedProps.AppearancesSmall.Appearance = Appearance21
		PopupMenuTool9.SharedProps.Caption = "ViewStyle"
		PopupMenuTool9.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
		PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool3})
		Appearance22.Image = CType(WorkspacesImageList.GetObject("Appearance11.Image"), Object)
		ButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance22
		ButtonTool1.SharedProps.Caption = "Go"
		ButtonTool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		ListTool4.DisplayCheckmark = False
		ListTool4.SharedProps.Caption = "BackList"
		ListTool5.DisplayCheckmark = False
		ListTool5.SharedProps.Caption = "New"
		ListTool6.DisplayCheckmark = False
		ListToolItem1.Key = "NewTask"
		ListToolItem1.Text = "New Task"
		ListToolItem2.Key = "NewTimesheet"
		ListToolItem2.Text = "New Timesheet"
		ListToolItem3.Key = "NewAttachment"
		ListToolItem3.Text = "New Attachment"
		ListToolItem4.Key = "NewUser"
		ListToolItem4.Text = "New User"
		ListTool6.ListToolItems.Add(ListToolItem1)
		ListTool6.ListToolItems.Add(ListToolItem2)
		ListTool6.ListToolItems.Add(ListToolItem3)
		ListTool6.ListToolItems.Add(ListToolItem4)
		ListTool6.SharedProps.Caption = "Views"
		ButtonTool11.SharedProps.Caption = "Close"
		StateButtonTool1.OptionSetKey = "Folders"
		Appearance23.Image = CType(WorkspacesImageList.GetObject("Appearance12.Image"), Object)
		StateButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance23
		StateButtonTool1.SharedProps.Caption = "Folders"
		StateButtonTool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		ButtonTool12.SharedProps.Caption = "Options"
		ButtonTool12.SharedProps.CustomizerCaption = "Options"
		ButtonTool12.SharedProps.MergeOrder = 99
		ButtonTool12.SharedProps.Tag = "Options"
		ButtonTool12.Tag = "Options"
		PopupMenuTool12.AllowTearaway = True
		Appearance24.Image = CType(WorkspacesImageList.GetObject("Appearance13.Image"), Object)
		PopupMenuTool12.SharedProps.AppearancesSmall.Appearance = Appearance24
		PopupMenuTool12.SharedProps.Caption = "New ..."
		PopupMenuTool12.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		PopupMenuTool12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14})
		Appearance25.Image = CType(WorkspacesImageList.GetObject("Appearance14.Image"), Object)
		ButtonTool15.SharedProps.AppearancesSmall.Appearance = Appearance25
		ButtonTool15.SharedProps.Caption = "New Attachment"
		ButtonTool15.SharedProps.MergeOrder = 30
		Appearance26.Image = CType(WorkspacesImageList.GetObject("Appearance15.Image"), Object)
		ButtonTool16.SharedProps.AppearancesSmall.Appearance = Appearance26
		ButtonTool16.SharedProps.Caption = "New Task"
		ButtonTool16.SharedProps.MergeOrder = 10
		Appearance27.Image = CType(WorkspacesImageList.GetObject("Appearance16.Image"), Object)
		ButtonTool17.SharedProps.AppearancesSmall.Appearance = Appearance27
		ButtonTool17.SharedProps.Caption = "New Timesheet"
		ButtonTool17.SharedProps.MergeOrder = 20
		Appearance28.Image = CType(WorkspacesImageList.GetObject("Appearance17.Image"), Object)
		ButtonTool18.SharedProps.AppearancesSmall.Appearance = Appearance28
		ButtonTool18.SharedProps.Caption = "New Workspace"
		ButtonTool18.SharedProps.MergeOrder = 80
		Appearance29.Image = CType(WorkspacesImageList.GetObject("Appearance18.Image"), Object)
		ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance29
		ButtonTool19.SharedProps.Caption = "New Company"
		ButtonTool19.SharedProps.MergeOrder = 50
		Appearance30.Image = CType(WorkspacesImageList.GetObject("Appearance19.Image"), Object)
		ButtonTool20.SharedProps.AppearancesSmall.Appearance = Appearance30
		ButtonTool20.SharedProps.Caption = "New User"
		ButtonTool20.SharedProps.MergeOrder = 40
		ButtonTool21.SharedProps.Caption = "About Tracker ..."
		ButtonTool22.SharedProps.Caption = "About this Page ..."
		PopupMenuTool10.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
		PopupMenuTool10.SharedProps.Caption = "&Window"
		PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MdiWindowListTool4})
		MdiWindowListTool7.SharedProps.Caption = "MdiListTool"
		ButtonTool24.SharedProps.Caption = "&Exit Tracker"
		ButtonTool24.SharedProps.MergeOrder = 99
		PopupMenuTool21.AllowTearaway = True
		PopupMenuTool21.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		PopupMenuTool21.SharedProps.Caption = "NotifyIconMenu"
		PopupMenuTool21.SharedProps.ShowInCustomizer = False
		PopupMenuTool21.SharedProps.Visible = False
		ButtonTool26.InstanceProps.IsFirstInGroup = True
		ButtonTool28.InstanceProps.IsFirstInGroup = True
		PopupMenuTool21.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28})
		Me.ToolbarMain.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, PopupMenuTool5, PopupMenuTool6, PopupMenuTool7, ComboBoxTool1, PopupMenuTool1, PopupMenuTool8, ButtonTool9, ButtonTool10, PopupMenuTool9, ButtonTool1, ListTool4, ListTool5, ListTool6, ButtonTool11, StateButtonTool1, ButtonTool12, PopupMenuTool12, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, PopupMenuTool10, MdiWindowListTool7, ButtonTool24, PopupMenuTool21})
		Me.ToolbarMain.SetContextMenuUltra(Me.NotifyIcon1, "NotifyIconMenu")
		'
		'NotifyIcon1
		'
		Me.NotifyIcon1.Icon = CType(WorkspacesImageList.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
		Me.NotifyIcon1.Text = "Tracker - Minimized"
		Me.NotifyIcon1.Visible = True
		'
		'_MainForm_Toolbars_Dock_Area_Left
		'
		Me._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
		Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
		Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 75)
		Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
		Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 571)
		Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolbarMain
		'
		'_MainForm_Toolbars_Dock_Area_Right
		'
		Me._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
		Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
		Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(928, 75)
		Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
		Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 571)
		Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolbarMain
		'
		'_MainForm_Toolbars_Dock_Area_Top
		'
		Me._MainForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
		Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
		Me._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
		Me._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
		Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(928, 75)
		Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolbarMain
		'
		'_MainForm_Toolbars_Dock_Area_Bottom
		'
		Me._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
		Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
		Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 646)
		Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
		Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(928, 0)
		Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolbarMain
		'
		'MDIManager
		'
		Appearance31.Image = 10
		Me.MDIManager.Appearance = Appearance31
		Me.MDIManager.ImageList = Me.ImageListSmall
		Me.MDIManager.ImageTransparentColor = System.Drawing.Color.White
		Me.MDIManager.MdiParent = Me
		Me.MDIManager.ViewStyle = Infragistics.Win.UltraWinTabbedMdi.ViewStyle.Office2003
		'
		'UltraInkProvider1
		'
		Me.UltraInkProvider1.ContainingControl = Me
		'
		'DockManager
		'
		DockArea.DockedBefore = New System.Guid("367ae1c8-fae8-4beb-a4b9-b1e202711b86")
		DockArea.FloatingLocation = New System.Drawing.Point(-1042, 258)
		DockableControlPane1.Control = Me.MainMenu
		DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(24, 156, 124, 196)
		Appearance32.Image = CType(WorkspacesImageList.GetObject("Appearance21.Image"), Object)
		DockableControlPane1.Settings.TabAppearance = Appearance32
		DockableControlPane1.Size = New System.Drawing.Size(305, 225)
		DockableControlPane1.Text = "Main Menu"
		DockableGroupPane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
		DockableControlPane3.Control = Me.HotContactsTree
		DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(796, 152, 121, 97)
		Appearance33.Image = CType(WorkspacesImageList.GetObject("Appearance22.Image"), Object)
		DockableControlPane3.Settings.TabAppearance = Appearance33
		DockableControlPane3.Size = New System.Drawing.Size(305, 320)
		DockableControlPane3.Text = "Hot Contacts"
		DockableControlPane2.Control = Me.AttachmentsGrid
		DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(376, 184, 130, 80)
		Appearance34.Image = CType(WorkspacesImageList.GetObject("Appearance23.Image"), Object)
		DockableControlPane2.Settings.TabAppearance = Appearance34
		DockableControlPane2.Size = New System.Drawing.Size(305, 320)
		DockableControlPane2.Text = "Attachments"
		DockableGroupPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane3, DockableControlPane2})
		DockableGroupPane2.Size = New System.Drawing.Size(305, 340)
		DockArea.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableGroupPane2})
		DockArea.Size = New System.Drawing.Size(305, 571)
		DockArea2.DockedBefore = New System.Guid("b18f430c-5216-4e0c-ab17-436bc75ff7ab")
		DockableControlPane4.Control = Me.TopLabel
		DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(0, 50, 956, 26)
		DockableControlPane4.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
		DockableControlPane4.Settings.AllowDragging = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Settings.AllowMaximize = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Settings.AllowMinimize = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Settings.AllowPin = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Settings.AllowResize = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Settings.BorderStyleCaption = Infragistics.Win.UIElementBorderStyle.None
		DockableControlPane4.Settings.BorderStylePane = Infragistics.Win.UIElementBorderStyle.None
		DockableControlPane4.Settings.CanDisplayAsMdiChild = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Settings.ShowCaption = Infragistics.Win.DefaultableBoolean.[False]
		DockableControlPane4.Size = New System.Drawing.Size(928, 200)
		DockArea2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane4})
		DockArea2.Size = New System.Drawing.Size(618, 23)
		DockArea3.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
		DockArea3.DockedBefore = New System.Guid("97057947-2a80-4053-8d5a-5b97406237db")
		DockableControlPane5.Control = Me.panelTimesheets
		DockableControlPane5.OriginalControlBounds = New System.Drawing.Rectangle(412, 180, 200, 100)
		Appearance35.Image = CType(WorkspacesImageList.GetObject("Appearance24.Image"), Object)
		DockableControlPane5.Settings.TabAppearance = Appearance35
		DockableControlPane5.Size = New System.Drawing.Size(618, 172)
		DockableControlPane5.Text = "Timesheets"
		DockArea3.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane5})
		DockArea3.Size = New System.Drawing.Size(618, 172)
		DockArea4.DockedBefore = New System.Guid("e1454fbf-1b4c-402a-8629-f136dba4e21e")
		DockArea4.FloatingLocation = New System.Drawing.Point(-1023, 228)
		DockArea4.Size = New System.Drawing.Size(698, 197)
		DockArea5.DockedBefore = New System.Guid("0c344511-2271-4cf7-8bdb-f9988bf1ef5b")
		DockArea5.FloatingLocation = New System.Drawing.Point(-1042, 258)
		DockArea5.Size = New System.Drawing.Size(257, 566)
		DockArea6.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
		DockArea6.FloatingLocation = New System.Drawing.Point(-732, 257)
		DockArea6.Size = New System.Drawing.Size(257, 592)
		Me.DockManager.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockArea, DockArea2, DockArea3, DockArea4, DockArea5, DockArea6})
		Me.DockManager.HostControl = Me
		Me.DockManager.ImageTransparentColor = System.Drawing.Color.White
		Me.DockManager.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.Office2003
		'
		'_MainFormUnpinnedTabAreaLeft
		'
		Me._MainFormUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
		Me._MainFormUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._MainFormUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 75)
		Me._MainFormUnpinnedTabAreaLeft.Name = "_MainFormUnpinnedTabAreaLeft"
		Me._MainFormUnpinnedTabAreaLeft.Owner = Me.DockManager
		Me._MainFormUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 571)
		Me._MainFormUnpinnedTabAreaLeft.TabIndex = 39
		'
		'_MainFormUnpinnedTabAreaRight
		'
		Me._MainFormUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
		Me._MainFormUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._MainFormUnpinnedTabAreaRight.Location = New System.Drawing.Point(928, 75)
		Me._MainFormUnpinnedTabAreaRight.Name = "_MainFormUnpinnedTabAreaRight"
		Me._MainFormUnpinnedTabAreaRight.Owner = Me.DockManager
		Me._MainFormUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 571)
		Me._MainFormUnpinnedTabAreaRight.TabIndex = 40
		'
		'_MainFormUnpinnedTabAreaTop
		'
		Me._MainFormUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
		Me._MainFormUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._MainFormUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 75)
		Me._MainFormUnpinnedTabAreaTop.Name = "_MainFormUnpinnedTabAreaTop"
		Me._MainFormUnpinnedTabAreaTop.Owner = Me.DockManager
		Me._MainFormUnpinnedTabAreaTop.Size = New System.Drawing.Size(928, 0)
		Me._MainFormUnpinnedTabAreaTop.TabIndex = 41
		'
		'_MainFormUnpinnedTabAreaBottom
		'
		Me._MainFormUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
		Me._MainFormUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._MainFormUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 646)
		Me._MainFormUnpinnedTabAreaBottom.Name = "_MainFormUnpinnedTabAreaBottom"
		Me._MainFormUnpinnedTabAreaBottom.Owner = Me.DockManager
		Me._MainFormUnpinnedTabAreaBottom.Size = New System.Drawing.Size(928, 0)
		Me._MainFormUnpinnedTabAreaBottom.TabIndex = 42
		'
		'_MainFormAutoHideControl
		'
		Me._MainFormAutoHideControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._MainFormAutoHideControl.Location = New System.Drawing.Point(0, 464)
		Me._MainFormAutoHideControl.Name = "_MainFormAutoHideControl"
		Me._MainFormAutoHideControl.Owner = Me.DockManager
		Me._MainFormAutoHideControl.Size = New System.Drawing.Size(952, 229)
		Me._MainFormAutoHideControl.TabIndex = 43
		'
		'WindowDockingArea4
		'
		Me.WindowDockingArea4.Controls.Add(Me.DockableWindow6)
		Me.WindowDockingArea4.Controls.Add(Me.DockableWindow5)
		Me.WindowDockingArea4.Controls.Add(Me.DockableWindow2)
		Me.WindowDockingArea4.Dock = System.Windows.Forms.DockStyle.Left
		Me.WindowDockingArea4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WindowDockingArea4.Location = New System.Drawing.Point(0, 75)
		Me.WindowDockingArea4.Name = "WindowDockingArea4"
		Me.WindowDockingArea4.Owner = Me.DockManager
		Me.WindowDockingArea4.Size = New System.Drawing.Size(310, 571)
		Me.WindowDockingArea4.TabIndex = 0
		'
		'DockableWindow6
		'
		Me.DockableWindow6.Controls.Add(Me.MainMenu)
		Me.DockableWindow6.Location = New System.Drawing.Point(0, 0)
		Me.DockableWindow6.Name = "DockableWindow6"
		Me.DockableWindow6.Owner = Me.DockManager
		Me.DockableWindow6.Size = New System.Drawing.Size(305, 226)
		Me.DockableWindow6.TabIndex = 0
		'
		'DockableWindow5
		'
		Me.DockableWindow5.Controls.Add(Me.HotContactsTree)
		Me.DockableWindow5.Location = New System.Drawing.Point(0, 231)
		Me.DockableWindow5.Name = "DockableWindow5"
		Me.DockableWindow5.Owner = Me.DockManager
		Me.DockableWindow5.Size = New System.Drawing.Size(305, 320)
		Me.DockableWindow5.TabIndex = 0
		'
		'DockableWindow2
		'
		Me.DockableWindow2.Controls.Add(Me.AttachmentsGrid)
		Me.DockableWindow2.Location = New System.Drawing.Point(-10000, 240)
		Me.DockableWindow2.Name = "DockableWindow2"
		Me.DockableWindow2.Owner = Me.DockManager
		Me.DockableWindow2.Size = New System.Drawing.Size(382, 332)
		Me.DockableWindow2.TabIndex = 0
		'
		'WindowDockingArea1
		'
		Me.WindowDockingArea1.Controls.Add(Me.DockableWindow4)
		Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Top
		Me.WindowDockingArea1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WindowDockingArea1.Location = New System.Drawing.Point(310, 75)
		Me.WindowDockingArea1.Name = "WindowDockingArea1"
		Me.WindowDockingArea1.Owner = Me.DockManager
		Me.WindowDockingArea1.Size = New System.Drawing.Size(618, 28)
		Me.WindowDockingArea1.TabIndex = 58
		'
		'DockableWindow4
		'
		Me.DockableWindow4.Controls.Add(Me.TopLabel)
		Me.DockableWindow4.Location = New System.Drawing.Point(0, 0)
		Me.DockableWindow4.Name = "DockableWindow4"
		Me.DockableWindow4.Owner = Me.DockManager
		Me.DockableWindow4.Size = New System.Drawing.Size(618, 23)
		Me.DockableWindow4.TabIndex = 0
		'
		'DockableWindow3
		'
		Me.DockableWindow3.Controls.Add(Me.panelTimesheets)
		Me.DockableWindow3.Location = New System.Drawing.Point(0, 5)
		Me.DockableWindow3.Name = "DockableWindow3"
		Me.DockableWindow3.Owner = Me.DockManager
		Me.DockableWindow3.Size = New System.Drawing.Size(618, 172)
		Me.DockableWindow3.TabIndex = 0
		'
		'WindowDockingArea6
		'
		Me.WindowDockingArea6.Controls.Add(Me.DockableWindow3)
		Me.WindowDockingArea6.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.WindowDockingArea6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WindowDockingArea6.Location = New System.Drawing.Point(310, 469)
		Me.WindowDockingArea6.Name = "WindowDockingArea6"
		Me.WindowDockingArea6.Owner = Me.DockManager
		Me.WindowDockingArea6.Size = New System.Drawing.Size(618, 177)
		Me.WindowDockingArea6.TabIndex = 65
		'
		'WindowDockingArea2
		'
		Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.WindowDockingArea2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WindowDockingArea2.Location = New System.Drawing.Point(279, 464)
		Me.WindowDockingArea2.Name = "WindowDockingArea2"
		Me.WindowDockingArea2.Owner = Me.DockManager
		Me.WindowDockingArea2.Size = New System.Drawing.Size(698, 197)
		Me.WindowDockingArea2.TabIndex = 0
		'
		'WindowDockingArea3
		'
		Me.WindowDockingArea3.Dock = System.Windows.Forms.DockStyle.Fill
		Me.WindowDockingArea3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WindowDockingArea3.Location = New System.Drawing.Point(279, 54)
		Me.WindowDockingArea3.Name = "WindowDockingArea3"
		Me.WindowDockingArea3.Owner = Me.DockManager
		Me.WindowDockingArea3.Size = New System.Drawing.Size(257, 566)
		Me.WindowDockingArea3.TabIndex = 0
		'
		'WindowDockingArea5
		'
		Me.WindowDockingArea5.Dock = System.Windows.Forms.DockStyle.Fill
		Me.WindowDockingArea5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WindowDockingArea5.Location = New System.Drawing.Point(0, 54)
		Me.WindowDockingArea5.Name = "WindowDockingArea5"
		Me.WindowDockingArea5.Owner = Me.DockManager
		Me.WindowDockingArea5.Size = New System.Drawing.Size(257, 592)
		Me.WindowDockingArea5.TabIndex = 68
		'
		'MainForm
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
		Me.ClientSize = New System.Drawing.Size(928, 670)
		Me.Controls.Add(Me._MainFormAutoHideControl)
		Me.Controls.Add(Me.WindowDockingArea6)
		Me.Controls.Add(Me.WindowDockingArea1)
		Me.Controls.Add(Me.WindowDockingArea4)
		Me.Controls.Add(Me._MainFormUnpinnedTabAreaTop)
		Me.Controls.Add(Me._MainFormUnpinnedTabAreaBottom)
		Me.Controls.Add(Me._MainFormUnpinnedTabAreaLeft)
		Me.Controls.Add(Me._MainFormUnpinnedTabAreaRight)
		Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
		Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
		Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
		Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
		Me.Controls.Add(Me.UltraStatusBar1)
		Me.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(WorkspacesImageList.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.IsMdiContainer = True
		Me.Name = "MainForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Tracker Task Management System"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		CType(Me.MainMenu, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.HotContactsTree, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.AttachmentsGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MDIManager, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UltraInkProvider1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DockManager, System.ComponentModel.ISupportInitialize).EndInit()
		Me.WindowDockingArea4.ResumeLayout(False)
		Me.DockableWindow6.ResumeLayout(False)
		Me.DockableWindow5.ResumeLayout(False)
		Me.DockableWindow2.ResumeLayout(False)
		Me.WindowDockingArea1.ResumeLayout(False)
		Me.DockableWindow4.ResumeLayout(False)
		Me.DockableWindow3.ResumeLayout(False)
		Me.WindowDockingArea6.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
End Namespace
