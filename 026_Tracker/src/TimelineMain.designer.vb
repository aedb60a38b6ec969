Namespace Tracker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimelineMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CalendarLook As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents CalendarInfo As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents ImageSmall As System.Windows.Forms.ImageList
    Friend WithEvents ImageListSmall As System.Windows.Forms.ImageList
    Friend WithEvents ToolbarMain As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents WeekView As Infragistics.Win.UltraWinSchedule.UltraWeekView
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents MonthView As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents UsersExplorerBar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TimelineMain))
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Folders")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Workspaces")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Navigation")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("COpyFile")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GroupBy")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Favorites")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ViewStyle")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ListTool1 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ListTool2 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("ForwardList")
        Dim ListTool3 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
        Dim ListToolItem1 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewTask")
        Dim ListToolItem2 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewTimesheet")
        Dim ListToolItem3 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewAttachment")
        Dim ListToolItem4 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewUser")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Folders", "Folders")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("COpyFile")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About this Page ...")
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
        Dim MdiWindowListTool1 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MdiListTool")
        Dim MdiWindowListTool2 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MdiListTool")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GroupBy")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Groupby2", "")
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.CalendarLook = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.ImageListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.CalendarInfo = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.ImageSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolbarMain = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.TabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.WeekView = New Infragistics.Win.UltraWinSchedule.UltraWeekView
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.MonthView = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
        Me.UsersExplorerBar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.Splitter1 = New System.Windows.Forms.Splitter
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.WeekView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.MonthView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsersExplorerBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageListSmall
        '
        Me.ImageListSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListSmall.ImageStream = CType(resources.GetObject("ImageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSmall.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageSmall
        '
        Me.ImageSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageSmall.ImageStream = CType(resources.GetObject("ImageSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageSmall.TransparentColor = System.Drawing.Color.White
        '
        'ToolbarMain
        '
        Me.ToolbarMain.DesignerFlags = 1
        Me.ToolbarMain.DockWithinContainer = Me
        Me.ToolbarMain.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolbarMain.MenuAnimationStyle = CType(2, Infragistics.Win.UltraWinToolbars.MenuAnimationStyle)
        Me.ToolbarMain.OptionSets.Add(OptionSet1)
        Me.ToolbarMain.ShowFullMenusDelay = 500
        Me.ToolbarMain.Style = CType(2, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.Text = "Main Menu"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4})
        UltraToolbar2.DockedColumn = 1
        UltraToolbar2.DockedRow = 1
        UltraToolbar2.Text = "Workspaces"
        UltraToolbar2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        UltraToolbar2.Visible = False
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 1
        UltraToolbar3.ShowInToolbarList = False
        UltraToolbar3.Text = "Navigation Menu"
        PopupMenuTool5.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool5})
        Me.ToolbarMain.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        PopupMenuTool6.SharedProps.Caption = "&File"
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3})
        PopupMenuTool7.SharedProps.Caption = "&Edit"
        PopupMenuTool8.SharedProps.Caption = "&View"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4})
        PopupMenuTool9.SharedProps.Caption = "F&avorites"
        PopupMenuTool10.SharedProps.Caption = "&Tools"
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        PopupMenuTool11.SharedProps.Caption = "&Help"
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9})
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        PopupMenuTool12.SharedProps.AppearancesSmall.Appearance = Appearance1
        PopupMenuTool12.SharedProps.Caption = "ViewStyle"
        PopupMenuTool12.SharedProps.DisplayStyle = CType(5, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        PopupMenuTool12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool1})
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool10.SharedProps.Caption = "Go"
        ButtonTool10.SharedProps.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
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
        ButtonTool11.SharedProps.Caption = "Close"
        StateButtonTool1.OptionSetKey = "Folders"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        StateButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance3
        StateButtonTool1.SharedProps.Caption = "Folders"
        StateButtonTool1.SharedProps.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        PopupMenuTool13.AllowTearaway = True
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        PopupMenuTool13.SharedProps.AppearancesSmall.Appearance = Appearance4
        PopupMenuTool13.SharedProps.Caption = "New ..."
        PopupMenuTool13.SharedProps.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15})
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        ButtonTool16.SharedProps.AppearancesSmall.Appearance = Appearance5
        ButtonTool16.SharedProps.Caption = "New Attachment"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        ButtonTool17.SharedProps.AppearancesSmall.Appearance = Appearance6
        ButtonTool17.SharedProps.Caption = "New Task"
        ButtonTool17.SharedProps.MergeOrder = 11
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        ButtonTool18.SharedProps.AppearancesSmall.Appearance = Appearance7
        ButtonTool18.SharedProps.Caption = "New Timesheet"
        ButtonTool18.SharedProps.MergeOrder = 12
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance8
        ButtonTool19.SharedProps.Caption = "New Contact"
        ButtonTool19.SharedProps.MergeOrder = 15
        ButtonTool20.SharedProps.Caption = "About Tracker ..."
        ButtonTool21.SharedProps.Caption = "About this Page ..."
        PopupMenuTool14.SharedProps.Caption = "&Window"
        PopupMenuTool14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MdiWindowListTool1})
        MdiWindowListTool2.SharedProps.Caption = "MdiListTool"
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        ButtonTool22.SharedProps.AppearancesSmall.Appearance = Appearance9
        ButtonTool22.SharedProps.Caption = "Export to Excel"
        ButtonTool22.SharedProps.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        ButtonTool22.SharedProps.MergeOrder = 80
        ButtonTool23.SharedProps.Caption = "Print"
        ButtonTool24.SharedProps.Caption = "Print Preview"
        ButtonTool25.SharedProps.Caption = "Show Group By ..."
        StateButtonTool2.SharedProps.Caption = "Groupby2"
        Me.ToolbarMain.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool6, PopupMenuTool7, PopupMenuTool8, PopupMenuTool9, PopupMenuTool10, PopupMenuTool11, PopupMenuTool12, ButtonTool10, ListTool2, ListTool3, ButtonTool11, StateButtonTool1, PopupMenuTool13, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, PopupMenuTool14, MdiWindowListTool2, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, StateButtonTool2})
        '
        '_MainForm_Toolbars_Dock_Area_Top
        '
        Me._MainForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(928, 54)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 678)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(928, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 54)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 624)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(928, 54)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 624)
        Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolbarMain
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(175, 54)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabControl1.Size = New System.Drawing.Size(753, 624)
        Me.TabControl1.TabIndex = 11
        UltraTab1.Key = "ByMonth"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Tag = "ByMonth"
        UltraTab1.Text = "Schedule by Month"
        UltraTab2.Key = "ByWeek"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Tag = "ByWeek"
        UltraTab2.Text = "Schedule by Week"
        Me.TabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.TabControl1.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(749, 601)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.WeekView)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(528, 409)
        '
        'WeekView
        '
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.FontData.SizeInPoints = 8.0!
        Me.WeekView.Appearance = Appearance10
        Me.WeekView.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.WeekView.BorderStyleDay = CType(2, Infragistics.Win.UIElementBorderStyle)
        Me.WeekView.BorderStyleDayHeader = CType(2, Infragistics.Win.UIElementBorderStyle)
        Me.WeekView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WeekView.Location = New System.Drawing.Point(0, 0)
        Me.WeekView.Name = "WeekView"
        Me.WeekView.Size = New System.Drawing.Size(528, 409)
        Me.WeekView.TabIndex = 1
        Me.WeekView.TimeDisplayStyle = CType(3, Infragistics.Win.UltraWinSchedule.TimeDisplayStyleEnum)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.MonthView)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(749, 601)
        '
        'MonthView
        '
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.FontData.SizeInPoints = 8.0!
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.MonthView.Appearance = Appearance11
        Me.MonthView.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.MonthView.BorderStyleDay = CType(2, Infragistics.Win.UIElementBorderStyle)
        Me.MonthView.DayOfWeekHeaderDisplayStyle = CType(2, Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum)
        Me.MonthView.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance12.BackColor = System.Drawing.Color.LemonChiffon
        Appearance12.ForeColor = System.Drawing.Color.Blue
        Me.MonthView.EditAppearance = Appearance12
        Me.MonthView.Location = New System.Drawing.Point(0, 0)
        Me.MonthView.Name = "MonthView"
        Me.MonthView.Size = New System.Drawing.Size(749, 601)
        Me.MonthView.TabIndex = 1
        Me.MonthView.TimeDisplayStyle = CType(3, Infragistics.Win.UltraWinSchedule.TimeDisplayStyleEnum)
        '
        'UsersExplorerBar
        '
        Me.UsersExplorerBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.UsersExplorerBar.Location = New System.Drawing.Point(0, 54)
        Me.UsersExplorerBar.Name = "UsersExplorerBar"
        Me.UsersExplorerBar.Size = New System.Drawing.Size(175, 624)
        Me.UsersExplorerBar.Style = CType(4, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
        Me.UsersExplorerBar.TabIndex = 12
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(175, 54)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 624)
        Me.Splitter1.TabIndex = 13
        Me.Splitter1.TabStop = False
        '
        'TimelineMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(928, 678)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.UsersExplorerBar)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.Name = "TimelineMain"
        Me.Tag = "TimeLine"
        Me.Text = "Time Line"
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.WeekView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.MonthView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsersExplorerBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
