Namespace Tracker
    Partial Class TasksMain
        Inherits System.Windows.Forms.Form

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TasksMain))
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
            Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Title", 0, Nothing, 84837550, 4, 0)
            Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PriorityID", 1, Nothing, 84837550, 2, 0)
            Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TypeID", 2, Nothing, 84837550, 0, 0)
            Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IssueID", 3, Nothing, 84837550, 3, 0)
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Email", 4, Nothing, 84837550, 8, 1)
            Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Detail", 5, Nothing, 84837550, 9, 2)
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DateAssigned", 6, Nothing, 84837550, 6, 1)
            Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DateDue", 7, Nothing, 84837550, 7, 1, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
            Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StatusID", 8, Nothing, 84837550, 1, 0)
            Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkspaceID", 9, Nothing, 84837550, 5, 0)
            Dim UltraGridGroup1 As Infragistics.Win.UltraWinGrid.UltraGridGroup = New Infragistics.Win.UltraWinGrid.UltraGridGroup("Tasks", 84837550)
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Folders")
            Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
            Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
            Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
            Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
            Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
            Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
            Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ContextMenu")
            Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Workspaces")
            Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
            Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Navigation")
            Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("COpyFile")
            Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
            Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
            Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
            Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
            Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
            Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
            Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GroupBy")
            Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("FilterByPopup")
            Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Filter by Status")
            Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Filter by Priority")
            Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("View All Tasks")
            Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Favorites")
            Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
            Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
            Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
            Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
            Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
            Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
            Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
            Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
            Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ViewStyle")
            Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ListTool1 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
            Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ListTool2 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("ForwardList")
            Dim ListTool3 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
            Dim ListToolItem1 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewTask")
            Dim ListToolItem2 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewTimesheet")
            Dim ListToolItem3 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewAttachment")
            Dim ListToolItem4 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewUser")
            Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
            Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Folders", "Folders")
            Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("COpyFile")
            Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
            Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
            Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
            Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
            Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
            Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
            Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
            Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
            Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
            Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About this Page ...")
            Dim PopupMenuTool19 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
            Dim MdiWindowListTool1 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MdiListTool")
            Dim MdiWindowListTool2 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MdiListTool")
            Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
            Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
            Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
            Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GroupBy")
            Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Groupby2", "")
            Dim PopupMenuTool20 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("FilterByPopup")
            Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bug")
            Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tasks")
            Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suggestions")
            Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Requests")
            Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bug")
            Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tasks")
            Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suggestions")
            Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Requests")
            Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim PopupMenuTool21 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Filter by Status")
            Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Working On")
            Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Not Started")
            Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Waiting")
            Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cancelled")
            Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Completed")
            Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Working On")
            Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Not Started")
            Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Waiting")
            Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cancelled")
            Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Completed")
            Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("View All Tasks")
            Dim PopupMenuTool22 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Filter by Priority")
            Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Critical")
            Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("High")
            Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Medium")
            Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Low")
            Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Critical")
            Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("High")
            Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Medium")
            Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Low")
            Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim PopupMenuTool23 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ContextMenu")
            Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
            Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
            Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
            Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
            Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
            Dim PopupMenuTool24 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("FilterByPopup")
            Dim PopupMenuTool25 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Filter by Status")
            Dim PopupMenuTool26 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Filter by Priority")
            Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("View All Tasks")
            Me.ImageSmall = New System.Windows.Forms.ImageList(Me.components)
            Me.UltraInkProvider1 = New Infragistics.Win.Ink.UltraInkProvider
            Me.PanelLeft = New System.Windows.Forms.Panel
            Me.TasksGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
            Me.Splitter1 = New System.Windows.Forms.Splitter
            Me.Panel1 = New System.Windows.Forms.Panel
            Me.wb = New AxSHDocVw.AxWebBrowser
            Me.ToolbarMain = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
            Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
            Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
            Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
            Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
            Me.ImageListSmall = New System.Windows.Forms.ImageList(Me.components)
            Me.ExportExcel = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            Me.sfd = New System.Windows.Forms.SaveFileDialog
            Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            CType(Me.UltraInkProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PanelLeft.SuspendLayout()
            CType(Me.TasksGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.Panel1.SuspendLayout()
            CType(Me.wb, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'ImageSmall
            '
            Me.ImageSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
            Me.ImageSmall.ImageSize = New System.Drawing.Size(16, 16)
            Me.ImageSmall.ImageStream = CType(resources.GetObject("ImageSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.ImageSmall.TransparentColor = System.Drawing.Color.White
            '
            'UltraInkProvider1
            '
            Me.UltraInkProvider1.ContainingControl = Me
            '
            'PanelLeft
            '
            Me.PanelLeft.Controls.Add(Me.TasksGrid)
            Me.PanelLeft.Dock = System.Windows.Forms.DockStyle.Left
            Me.PanelLeft.Location = New System.Drawing.Point(0, 54)
            Me.PanelLeft.Name = "PanelLeft"
            Me.PanelLeft.Size = New System.Drawing.Size(340, 424)
            Me.PanelLeft.TabIndex = 6
            '
            'TasksGrid
            '
            Me.ToolbarMain.SetContextMenuUltra(Me.TasksGrid, "ContextMenu")
            Me.TasksGrid.Cursor = System.Windows.Forms.Cursors.Arrow
            Appearance1.BackColor = System.Drawing.Color.White
            Me.TasksGrid.DisplayLayout.Appearance = Appearance1
            Me.TasksGrid.DisplayLayout.AutoFitColumns = True
            UltraGridBand1.AutoPreviewIndentation = 5
            UltraGridColumn1.Width = 58
            UltraGridColumn2.Header.Caption = "PriorityID"
            UltraGridColumn2.MaxWidth = 15
            UltraGridColumn2.Width = 15
            UltraGridColumn3.Width = 203
            Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn4.CellAppearance = Appearance2
            UltraGridColumn4.Width = 15
            UltraGridColumn5.Width = 85
            Appearance3.BackColor = System.Drawing.Color.White
            Appearance3.ForeColor = System.Drawing.Color.Blue
            UltraGridColumn6.CellAppearance = Appearance3
            UltraGridColumn6.Width = 319
            UltraGridColumn7.Width = 194
            UltraGridColumn8.Width = 40
            UltraGridColumn9.Header.Caption = "StatusID"
            UltraGridColumn9.Width = 28
            UltraGridColumn10.Hidden = True
            UltraGridColumn10.Width = 8
            UltraGridBand1.Columns.Add(UltraGridColumn1)
            UltraGridBand1.Columns.Add(UltraGridColumn2)
            UltraGridBand1.Columns.Add(UltraGridColumn3)
            UltraGridBand1.Columns.Add(UltraGridColumn4)
            UltraGridBand1.Columns.Add(UltraGridColumn5)
            UltraGridBand1.Columns.Add(UltraGridColumn6)
            UltraGridBand1.Columns.Add(UltraGridColumn7)
            UltraGridBand1.Columns.Add(UltraGridColumn8)
            UltraGridBand1.Columns.Add(UltraGridColumn9)
            UltraGridBand1.Columns.Add(UltraGridColumn10)
            UltraGridBand1.GroupHeadersVisible = False
            UltraGridGroup1.Key = "Tasks"
            UltraGridBand1.Groups.Add(UltraGridGroup1)
            UltraGridBand1.LevelCount = 3
            UltraGridBand1.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            UltraGridBand1.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
            UltraGridBand1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
            UltraGridBand1.ScrollTipField = "IssueID"
            Me.TasksGrid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            Me.TasksGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Appearance4.FontData.SizeInPoints = 7.0!
            Me.TasksGrid.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
            Appearance5.BackColor = System.Drawing.SystemColors.Highlight
            Me.TasksGrid.DisplayLayout.Override.ActiveRowAppearance = Appearance5
            Me.TasksGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
            Me.TasksGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
            Appearance6.BorderColor = System.Drawing.Color.White
            Me.TasksGrid.DisplayLayout.Override.CellAppearance = Appearance6
            Appearance7.ForeColor = System.Drawing.Color.Blue
            Me.TasksGrid.DisplayLayout.Override.RowPreviewAppearance = Appearance7
            Me.TasksGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
            Appearance8.BackColor = System.Drawing.Color.Blue
            Appearance8.ForeColor = System.Drawing.Color.White
            Me.TasksGrid.DisplayLayout.Override.SelectedRowAppearance = Appearance8
            Me.TasksGrid.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            Me.TasksGrid.DisplayLayout.RowConnectorColor = System.Drawing.Color.Transparent
            Me.TasksGrid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
            Me.TasksGrid.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TasksGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TasksGrid.ImageList = Me.ImageSmall
            Me.TasksGrid.Location = New System.Drawing.Point(0, 0)
            Me.TasksGrid.Name = "TasksGrid"
            Me.TasksGrid.Size = New System.Drawing.Size(340, 424)
            Me.TasksGrid.TabIndex = 2
            '
            'Splitter1
            '
            Me.Splitter1.BackColor = System.Drawing.SystemColors.Control
            Me.Splitter1.Location = New System.Drawing.Point(340, 54)
            Me.Splitter1.Name = "Splitter1"
            Me.Splitter1.Size = New System.Drawing.Size(8, 424)
            Me.Splitter1.TabIndex = 7
            Me.Splitter1.TabStop = False
            '
            'Panel1
            '
            Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDarkDark
            Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.Panel1.Controls.Add(Me.wb)
            Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Panel1.Location = New System.Drawing.Point(348, 54)
            Me.Panel1.Name = "Panel1"
            Me.Panel1.Size = New System.Drawing.Size(464, 424)
            Me.Panel1.TabIndex = 8
            '
            'wb
            '
            Me.wb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                          Or System.Windows.Forms.AnchorStyles.Left) _
                          Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.wb.ContainingControl = Me
            Me.wb.Enabled = True
            Me.wb.Location = New System.Drawing.Point(4, 4)
            Me.wb.OcxState = CType(resources.GetObject("wb.OcxState"), System.Windows.Forms.AxHost.State)
            Me.wb.Size = New System.Drawing.Size(452, 410)
            Me.wb.TabIndex = 2
            '
            'ToolbarMain
            '
            Me.ToolbarMain.DockWithinContainer = Me
            Me.ToolbarMain.ImageTransparentColor = System.Drawing.Color.White
            Me.ToolbarMain.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.None
            Me.ToolbarMain.OptionSets.Add(OptionSet1)
            Me.ToolbarMain.ShowFullMenusDelay = 500
            Me.ToolbarMain.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
            UltraToolbar1.DockedColumn = 0
            UltraToolbar1.DockedRow = 0
            UltraToolbar1.Text = "Main Menu"
            UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, PopupMenuTool5, PopupMenuTool6})
            UltraToolbar2.DockedColumn = 1
            UltraToolbar2.DockedRow = 1
            UltraToolbar2.Text = "Workspaces"
            UltraToolbar2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
            UltraToolbar2.Visible = False
            UltraToolbar3.DockedColumn = 0
            UltraToolbar3.DockedRow = 1
            UltraToolbar3.ShowInToolbarList = False
            UltraToolbar3.Text = "Navigation Menu"
            PopupMenuTool7.InstanceProps.IsFirstInGroup = True
            ButtonTool2.InstanceProps.IsFirstInGroup = True
            UltraToolbar3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool7, ButtonTool2})
            Me.ToolbarMain.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
            PopupMenuTool8.SharedProps.Caption = "&File"
            ButtonTool3.InstanceProps.IsFirstInGroup = True
            ButtonTool4.InstanceProps.IsFirstInGroup = True
            PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
            PopupMenuTool9.SharedProps.Caption = "&Edit"
            PopupMenuTool9.SharedProps.MergeOrder = 1
            PopupMenuTool10.AllowTearaway = True
            PopupMenuTool10.SharedProps.Caption = "&View"
            PopupMenuTool10.SharedProps.MergeOrder = 2
            PopupMenuTool11.InstanceProps.IsFirstInGroup = True
            ButtonTool6.InstanceProps.IsFirstInGroup = True
            PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, PopupMenuTool11, PopupMenuTool12, PopupMenuTool13, ButtonTool6})
            PopupMenuTool14.SharedProps.Caption = "F&avorites"
            PopupMenuTool15.SharedProps.Caption = "&Tools"
            PopupMenuTool15.SharedProps.MergeOrder = 4
            ButtonTool7.InstanceProps.IsFirstInGroup = True
            ButtonTool11.InstanceProps.IsFirstInGroup = True
            PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11})
            PopupMenuTool16.SharedProps.Caption = "&Help"
            PopupMenuTool16.SharedProps.MergeOrder = 5
            ButtonTool12.InstanceProps.IsFirstInGroup = True
            PopupMenuTool16.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12})
            Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
            PopupMenuTool17.SharedProps.AppearancesSmall.Appearance = Appearance9
            PopupMenuTool17.SharedProps.Caption = "ViewStyle"
            PopupMenuTool17.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
            PopupMenuTool17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool1})
            Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
            ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance10
            ButtonTool13.SharedProps.Caption = "Go"
            ButtonTool13.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
            ListTool2.DisplayCheckmark = False
            ListTool2.SharedProps.Caption = "New"
            ListTool3.DisplayCheckmark = False
            ListToolItem1.Key = "NewTask"
            ListToolItem1.Text = "New Task"
            ListToolItem2.Key = "NewTimesheet"
            ListToolItem2.Text = "New Timesheet"
            ListToolItem3.Key = "NewAttachment"
            ListToolItem3.Text = "New Attachment"
            ListToolItem4.Key = "NewUser"
            ListToolItem4.Text = "New User"
            ListTool3.ListToolItems.Add(ListToolItem1)
            ListTool3.ListToolItems.Add(ListToolItem2)
            ListTool3.ListToolItems.Add(ListToolItem3)
            ListTool3.ListToolItems.Add(ListToolItem4)
            ListTool3.SharedProps.Caption = "Views"
            ButtonTool14.SharedProps.Caption = "Close"
            StateButtonTool1.OptionSetKey = "Folders"
            Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
            StateButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance11
            StateButtonTool1.SharedProps.Caption = "Folders"
            StateButtonTool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
            PopupMenuTool18.AllowTearaway = True
            Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
            PopupMenuTool18.SharedProps.AppearancesSmall.Appearance = Appearance12
            PopupMenuTool18.SharedProps.Caption = "New ..."
            PopupMenuTool18.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
            PopupMenuTool18.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18})
            Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
            ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance13
            ButtonTool19.SharedProps.Caption = "New Attachment"
            Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
            ButtonTool20.SharedProps.AppearancesSmall.Appearance = Appearance14
            ButtonTool20.SharedProps.Caption = "New Task"
            ButtonTool20.SharedProps.MergeOrder = 11
            Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
            ButtonTool21.SharedProps.AppearancesSmall.Appearance = Appearance15
            ButtonTool21.SharedProps.Caption = "New Timesheet"
            ButtonTool21.SharedProps.MergeOrder = 12
            Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
            ButtonTool22.SharedProps.AppearancesSmall.Appearance = Appearance16
            ButtonTool22.SharedProps.Caption = "New Contact"
            ButtonTool22.SharedProps.MergeOrder = 15
            ButtonTool23.SharedProps.Caption = "About Tracker ..."
            ButtonTool24.SharedProps.Caption = "About this Page ..."
            PopupMenuTool19.SharedProps.Caption = "&Window"
            PopupMenuTool19.SharedProps.MergeOrder = 99
            PopupMenuTool19.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MdiWindowListTool1})
            MdiWindowListTool2.SharedProps.Caption = "MdiListTool"
            Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
            ButtonTool25.SharedProps.AppearancesSmall.Appearance = Appearance17
            ButtonTool25.SharedProps.Caption = "Export to Excel"
            ButtonTool25.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
            ButtonTool25.SharedProps.MergeOrder = 80
            ButtonTool26.SharedProps.Caption = "Print"
            ButtonTool27.SharedProps.Caption = "Print Preview"
            ButtonTool28.SharedProps.Caption = "Show Group By ..."
            StateButtonTool2.SharedProps.Caption = "Groupby2"
            PopupMenuTool20.AllowTearaway = True
            PopupMenuTool20.SharedProps.Caption = "Filter by Type"
            PopupMenuTool20.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32})
            Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
            ButtonTool33.SharedProps.AppearancesSmall.Appearance = Appearance18
            ButtonTool33.SharedProps.Caption = "Bugs"
            ButtonTool33.SharedProps.Tag = "1"
            ButtonTool33.Tag = "1"
            Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
            ButtonTool34.SharedProps.AppearancesSmall.Appearance = Appearance19
            ButtonTool34.SharedProps.Caption = "Tasks"
            ButtonTool34.SharedProps.Tag = "4"
            ButtonTool34.Tag = "4"
            Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
            ButtonTool35.SharedProps.AppearancesSmall.Appearance = Appearance20
            ButtonTool35.SharedProps.Caption = "Suggestions"
            ButtonTool35.SharedProps.Tag = "2"
            ButtonTool35.Tag = "2"
            Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
            ButtonTool36.SharedProps.AppearancesSmall.Appearance = Appearance21
            ButtonTool36.SharedProps.Caption = "Requests"
            ButtonTool36.SharedProps.Tag = "3"
            ButtonTool36.Tag = "3"
            PopupMenuTool21.AllowTearaway = True
            PopupMenuTool21.SharedProps.Caption = "Filter by Status"
            PopupMenuTool21.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41})
            Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
            ButtonTool42.SharedProps.AppearancesSmall.Appearance = Appearance22
            ButtonTool42.SharedProps.Caption = "Working On"
            ButtonTool42.SharedProps.Tag = "1"
            ButtonTool42.Tag = "1"
            Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
            ButtonTool43.SharedProps.AppearancesSmall.Appearance = Appearance23
            ButtonTool43.SharedProps.Caption = "Not Started"
            ButtonTool43.SharedProps.Tag = "2"
            ButtonTool43.Tag = "2"
            Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
            ButtonTool44.SharedProps.AppearancesSmall.Appearance = Appearance24
            ButtonTool44.SharedProps.Caption = "Waiting"
            ButtonTool44.SharedProps.Tag = "3"
            ButtonTool44.Tag = "3"
            Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
            ButtonTool45.SharedProps.AppearancesSmall.Appearance = Appearance25
            ButtonTool45.SharedProps.Caption = "Cancelled"
            ButtonTool45.SharedProps.Tag = "4"
            ButtonTool45.Tag = "4"
            Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
            ButtonTool46.SharedProps.AppearancesSmall.Appearance = Appearance26
            ButtonTool46.SharedProps.Caption = "Completed"
            ButtonTool46.SharedProps.Tag = "5"
            ButtonTool46.Tag = "5"
            ButtonTool47.SharedProps.Caption = "View All Tasks"
            PopupMenuTool22.AllowTearaway = True
            PopupMenuTool22.SharedProps.Caption = "Filter by Priority"
            PopupMenuTool22.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51})
            Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
            ButtonTool52.SharedProps.AppearancesSmall.Appearance = Appearance27
            ButtonTool52.SharedProps.Caption = "Critical"
            ButtonTool52.SharedProps.Tag = "1"
            Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
            ButtonTool53.SharedProps.AppearancesSmall.Appearance = Appearance28
            ButtonTool53.SharedProps.Caption = "High"
            ButtonTool53.SharedProps.Tag = "2"
            Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
            ButtonTool54.SharedProps.AppearancesSmall.Appearance = Appearance29
            ButtonTool54.SharedProps.Caption = "Medium"
            ButtonTool54.SharedProps.Tag = "3"
            Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
            ButtonTool55.SharedProps.AppearancesSmall.Appearance = Appearance30
            ButtonTool55.SharedProps.Caption = "Low"
            ButtonTool55.SharedProps.Tag = "4"
            PopupMenuTool23.SharedProps.Caption = "ContextMenu"
            PopupMenuTool23.SharedProps.Visible = False
            ButtonTool60.InstanceProps.IsFirstInGroup = True
            PopupMenuTool24.InstanceProps.IsFirstInGroup = True
            ButtonTool61.InstanceProps.IsFirstInGroup = True
            PopupMenuTool23.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool56, ButtonTool57, ButtonTool58, ButtonTool59, ButtonTool60, PopupMenuTool24, PopupMenuTool25, PopupMenuTool26, ButtonTool61})
            Me.ToolbarMain.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool8, PopupMenuTool9, PopupMenuTool10, PopupMenuTool14, PopupMenuTool15, PopupMenuTool16, PopupMenuTool17, ButtonTool13, ListTool2, ListTool3, ButtonTool14, StateButtonTool1, PopupMenuTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, PopupMenuTool19, MdiWindowListTool2, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28, StateButtonTool2, PopupMenuTool20, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, PopupMenuTool21, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, PopupMenuTool22, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55, PopupMenuTool23})
            '
            '_MainForm_Toolbars_Dock_Area_Top
            '
            Me._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
            Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
            Me._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
            Me._MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
            Me._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
            Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(812, 54)
            Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolbarMain
            '
            '_MainForm_Toolbars_Dock_Area_Bottom
            '
            Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
            Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
            Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
            Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 478)
            Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
            Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(812, 0)
            Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolbarMain
            '
            '_MainForm_Toolbars_Dock_Area_Left
            '
            Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
            Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
            Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
            Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 54)
            Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
            Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 424)
            Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolbarMain
            '
            '_MainForm_Toolbars_Dock_Area_Right
            '
            Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
            Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
            Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
            Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(812, 54)
            Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
            Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 424)
            Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolbarMain
            '
            'ImageListSmall
            '
            Me.ImageListSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
            Me.ImageListSmall.ImageSize = New System.Drawing.Size(16, 16)
            Me.ImageListSmall.ImageStream = CType(resources.GetObject("ImageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.ImageListSmall.TransparentColor = System.Drawing.Color.Transparent
            '
            'TasksMain
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
            Me.BackColor = System.Drawing.Color.White
            Me.ClientSize = New System.Drawing.Size(812, 478)
            Me.Controls.Add(Me.Panel1)
            Me.Controls.Add(Me.Splitter1)
            Me.Controls.Add(Me.PanelLeft)
            Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
            Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
            Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
            Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
            Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Name = "TasksMain"
            Me.Tag = "Tasks"
            Me.Text = "Tasks"
            CType(Me.UltraInkProvider1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PanelLeft.ResumeLayout(False)
            CType(Me.TasksGrid, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel1.ResumeLayout(False)
            CType(Me.wb, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents AxWebBrowser1 As AxSHDocVw.AxWebBrowser
        Friend WithEvents ImageSmall As System.Windows.Forms.ImageList
        Friend WithEvents UltraInkProvider1 As Infragistics.Win.Ink.UltraInkProvider
        Friend WithEvents TasksGrid As Infragistics.Win.UltraWinGrid.UltraGrid
        Friend WithEvents PanelLeft As System.Windows.Forms.Panel
        Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
        Friend WithEvents Panel1 As System.Windows.Forms.Panel
        Friend WithEvents wb As AxSHDocVw.AxWebBrowser
        Friend WithEvents ToolbarMain As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
        Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents ImageListSmall As System.Windows.Forms.ImageList
        Friend WithEvents ExportExcel As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
        Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    End Class
End Namespace
