Namespace Tracker
Partial Class TimesheetMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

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

	Friend WithEvents ToolbarMain As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
	Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ListTool4 As Infragistics.Win.UltraWinToolbars.ListTool
        Dim ListTool5 As Infragistics.Win.UltraWinToolbars.ListTool
        Dim ListTool1 As Infragistics.Win.UltraWinToolbars.ListTool
        Dim ListToolItem1 As Infragistics.Win.UltraWinToolbars.ListToolItem
        Dim ListToolItem2 As Infragistics.Win.UltraWinToolbars.ListToolItem
        Dim ListToolItem3 As Infragistics.Win.UltraWinToolbars.ListToolItem
        Dim ListToolItem4 As Infragistics.Win.UltraWinToolbars.ListToolItem
        Dim MdiWindowListTool1 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool
        Dim MdiWindowListTool2 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool
        Dim OptionSet3 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Folders")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim ResourceManager As System.Resources.ResourceManager
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        PopupMenuTool4 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        PopupMenuTool11 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        PopupMenuTool12 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        PopupMenuTool13 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
        PopupMenuTool14 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Workspaces")
        ButtonTool4 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Navigation")
        PopupMenuTool5 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("COpyFile")
        ButtonTool7 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        PopupMenuTool6 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        ButtonTool16 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
        ButtonTool17 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        PopupMenuTool8 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
        PopupMenuTool9 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        ButtonTool18 = New Infragistics.Win.UltraWinToolbars.ButtonTool("GroupBy")
        PopupMenuTool1 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Favorites")
        PopupMenuTool2 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        ButtonTool19 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
        ButtonTool20 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
        ButtonTool21 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
        ButtonTool22 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
        ButtonTool23 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        PopupMenuTool15 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        ButtonTool24 = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
        PopupMenuTool10 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ViewStyle")
        Appearance1 = New Infragistics.Win.Appearance()
        ResourceManager = New System.Resources.ResourceManager(GetType(TimesheetMain))
        ListTool4 = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
        ButtonTool1 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
        Appearance2 = New Infragistics.Win.Appearance()
        ListTool5 = New Infragistics.Win.UltraWinToolbars.ListTool("ForwardList")
        ListTool1 = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
        ListToolItem1 = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewTask")
        ListToolItem2 = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewTimesheet")
        ListToolItem3 = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewAttachment")
        ListToolItem4 = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewUser")
        ButtonTool2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        StateButtonTool1 = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Folders", "Folders")
        Appearance3 = New Infragistics.Win.Appearance()
        PopupMenuTool7 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("COpyFile")
        Appearance4 = New Infragistics.Win.Appearance()
        ButtonTool8 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
        ButtonTool9 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
        ButtonTool10 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
        ButtonTool11 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
        ButtonTool12 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
        Appearance5 = New Infragistics.Win.Appearance()
        ButtonTool13 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
        Appearance6 = New Infragistics.Win.Appearance()
        ButtonTool14 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
        Appearance7 = New Infragistics.Win.Appearance()
        ButtonTool15 = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
        Appearance8 = New Infragistics.Win.Appearance()
        ButtonTool25 = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
        ButtonTool26 = New Infragistics.Win.UltraWinToolbars.ButtonTool("About this Page ...")
        PopupMenuTool3 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
        MdiWindowListTool1 = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MdiListTool")
        MdiWindowListTool2 = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MdiListTool")
        ButtonTool27 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Appearance9 = New Infragistics.Win.Appearance()
        ButtonTool28 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        ButtonTool29 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
        ButtonTool30 = New Infragistics.Win.UltraWinToolbars.ButtonTool("GroupBy")
        StateButtonTool2 = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Groupby2", "")
        Me.ToolbarMain = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolbarMain
        '
        Me.ToolbarMain.DockWithinContainer = Me
        Me.ToolbarMain.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolbarMain.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Fade
        Me.ToolbarMain.OptionSets.Add(OptionSet3)
        Me.ToolbarMain.ShowFullMenusDelay = 500
        Me.ToolbarMain.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.Text = "Main Menu"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, PopupMenuTool11, PopupMenuTool12, PopupMenuTool13, PopupMenuTool14})
        UltraToolbar2.DockedColumn = 1
        UltraToolbar2.DockedRow = 1
        UltraToolbar2.Text = "Workspaces"
        UltraToolbar2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4})
        UltraToolbar2.Visible = False
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 1
        UltraToolbar3.ShowInToolbarList = False
        UltraToolbar3.Text = "Navigation Menu"
        PopupMenuTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool5, ButtonTool7})
        Me.ToolbarMain.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        PopupMenuTool6.SharedProps.Caption = "&File"
        ButtonTool16.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool16, ButtonTool17})
        PopupMenuTool8.SharedProps.Caption = "&Edit"
        PopupMenuTool9.SharedProps.Caption = "&View"
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18})
        PopupMenuTool1.SharedProps.Caption = "F&avorites"
        PopupMenuTool2.SharedProps.Caption = "&Tools"
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        ButtonTool23.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23})
        PopupMenuTool15.SharedProps.Caption = "&Help"
        ButtonTool24.InstanceProps.IsFirstInGroup = True
        PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool24})
        Appearance1.Image = CType(ResourceManager.GetObject("Appearance1.Image"), Object)
        PopupMenuTool10.SharedProps.AppearancesSmall.Appearance = Appearance1
        PopupMenuTool10.SharedProps.Caption = "ViewStyle"
        PopupMenuTool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool4})
        Appearance2.Image = CType(ResourceManager.GetObject("Appearance2.Image"), Object)
        ButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool1.SharedProps.Caption = "Go"
        ButtonTool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        ListTool5.DisplayCheckmark = False
        ListTool5.SharedProps.Caption = "New"
        ListTool1.DisplayCheckmark = False
        ListToolItem1.Key = "NewTask"
        ListToolItem1.Text = "New Task"
        ListToolItem2.Key = "NewTimesheet"
        ListToolItem2.Text = "New Timesheet"
        ListToolItem3.Key = "NewAttachment"
        ListToolItem3.Text = "New Attachment"
        ListToolItem4.Key = "NewUser"
        ListToolItem4.Text = "New User"
        ListTool1.ListToolItems.Add(ListToolItem1)
        ListTool1.ListToolItems.Add(ListToolItem2)
        ListTool1.ListToolItems.Add(ListToolItem3)
        ListTool1.ListToolItems.Add(ListToolItem4)
        ListTool1.SharedProps.Caption = "Views"
        ButtonTool2.SharedProps.Caption = "Close"
        StateButtonTool1.OptionSetKey = "Folders"
        Appearance3.Image = CType(ResourceManager.GetObject("Appearance3.Image"), Object)
        StateButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance3
        StateButtonTool1.SharedProps.Caption = "Folders"
        StateButtonTool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        PopupMenuTool7.AllowTearaway = True
        Appearance4.Image = CType(ResourceManager.GetObject("Appearance4.Image"), Object)
        PopupMenuTool7.SharedProps.AppearancesSmall.Appearance = Appearance4
        PopupMenuTool7.SharedProps.Caption = "New ..."
        PopupMenuTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11})
        Appearance5.Image = CType(ResourceManager.GetObject("Appearance5.Image"), Object)
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance5
        ButtonTool12.SharedProps.Caption = "New Attachment"
        Appearance6.Image = CType(ResourceManager.GetObject("Appearance6.Image"), Object)
        ButtonTool13.SharedProps.AppearancesSmall.Appearance = Appearance6
        ButtonTool13.SharedProps.Caption = "New Task"
        ButtonTool13.SharedProps.MergeOrder = 11
        Appearance7.Image = CType(ResourceManager.GetObject("Appearance7.Image"), Object)
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = Appearance7
        ButtonTool14.SharedProps.Caption = "New Timesheet"
        ButtonTool14.SharedProps.MergeOrder = 12
        Appearance8.Image = CType(ResourceManager.GetObject("Appearance8.Image"), Object)
        ButtonTool15.SharedProps.AppearancesSmall.Appearance = Appearance8
        ButtonTool15.SharedProps.Caption = "New User"
        ButtonTool15.SharedProps.MergeOrder = 15
        ButtonTool25.SharedProps.Caption = "About Tracker ..."
        ButtonTool26.SharedProps.Caption = "About this Page ..."
        PopupMenuTool3.SharedProps.Caption = "&Window"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MdiWindowListTool1})
        MdiWindowListTool2.SharedProps.Caption = "MdiListTool"
        Appearance9.Image = CType(ResourceManager.GetObject("Appearance9.Image"), Object)
        ButtonTool27.SharedProps.AppearancesSmall.Appearance = Appearance9
        ButtonTool27.SharedProps.Caption = "Export to Excel"
        ButtonTool27.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        ButtonTool27.SharedProps.MergeOrder = 80
        ButtonTool28.SharedProps.Caption = "Print"
        ButtonTool29.SharedProps.Caption = "Print Preview"
        ButtonTool30.SharedProps.Caption = "Show Group By ..."
        StateButtonTool2.SharedProps.Caption = "Groupby2"
        Me.ToolbarMain.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool6, PopupMenuTool8, PopupMenuTool9, PopupMenuTool1, PopupMenuTool2, PopupMenuTool15, PopupMenuTool10, ButtonTool1, ListTool5, ListTool1, ButtonTool2, StateButtonTool1, PopupMenuTool7, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool25, ButtonTool26, PopupMenuTool3, MdiWindowListTool2, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, StateButtonTool2})
        '
        '_MainForm_Toolbars_Dock_Area_Top
        '
        Me._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(592, 54)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 470)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(592, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 54)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 416)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(592, 54)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 416)
        Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolbarMain
        '
        'TimesheetMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(592, 470)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.Name = "TimesheetMain"
        Me.Tag = "Timesheets"
        Me.Text = "Timesheets"
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
