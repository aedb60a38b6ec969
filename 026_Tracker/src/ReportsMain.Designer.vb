Namespace Tracker
Partial Class ReportsMain
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraInkProvider1 As Infragistics.Win.Ink.UltraInkProvider
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RptTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ToolbarMain As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ReportsCombo As System.Windows.Forms.ComboBox
    Friend WithEvents rptChart As Infragistics.Win.UltraWinChart.UltraChart
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ReportsMain))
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ReportsCombo = New System.Windows.Forms.ComboBox
        Me.RptTypeCombo = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraInkProvider1 = New Infragistics.Win.Ink.UltraInkProvider(Me.components)
        Me.ToolbarMain = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.rptChart = New Infragistics.Win.UltraWinChart.UltraChart
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraInkProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ReportsCombo)
        Me.Panel1.Controls.Add(Me.RptTypeCombo)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 54)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(724, 56)
        Me.Panel1.TabIndex = 1
        '
        'ReportsCombo
        '
        Me.ReportsCombo.Location = New System.Drawing.Point(132, 20)
        Me.ReportsCombo.Name = "ReportsCombo"
        Me.ReportsCombo.Size = New System.Drawing.Size(184, 21)
        Me.ReportsCombo.TabIndex = 5
        '
        'RptTypeCombo
        '
        Me.RptTypeCombo.Items.AddRange(New Object() {"Bar Chart", "Pie Chart", "Column Chart", "Area Chart", "Line Chart"})
        Me.RptTypeCombo.Location = New System.Drawing.Point(400, 20)
        Me.RptTypeCombo.Name = "RptTypeCombo"
        Me.RptTypeCombo.Size = New System.Drawing.Size(148, 21)
        Me.RptTypeCombo.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(324, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Report Style:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Report to View:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rptChart)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 110)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(724, 528)
        Me.Panel2.TabIndex = 2
        '
        'UltraInkProvider1
        '
        Me.UltraInkProvider1.ContainingControl = Me
        '
        'ToolbarMain
        '
        Me.ToolbarMain.DockWithinContainer = Me
        Me.ToolbarMain.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolbarMain.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Unfold
        Me.ToolbarMain.OptionSets.Add(OptionSet1)
        Me.ToolbarMain.ShowFullMenusDelay = 500
        Me.ToolbarMain.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.OfficeXP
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
        PopupMenuTool12.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.OfficeXPCombinedLeft
        PopupMenuTool12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool1})
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool10.SharedProps.Caption = "Go"
        ButtonTool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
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
        StateButtonTool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool13.AllowTearaway = True
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        PopupMenuTool13.SharedProps.AppearancesSmall.Appearance = Appearance4
        PopupMenuTool13.SharedProps.Caption = "New ..."
        PopupMenuTool13.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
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
        ButtonTool22.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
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
        Me._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(724, 54)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 638)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(724, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 54)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 584)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(724, 54)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 584)
        Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolbarMain
        '
        'rptChart
        '
        Me.rptChart.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.rptChart.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.rptChart.Axis.X.Labels.Flip = False
        Me.rptChart.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.rptChart.Axis.X.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.ItemLabel
        Me.rptChart.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.rptChart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.rptChart.Axis.X.Labels.OrientationAngle = 0
        Me.rptChart.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.rptChart.Axis.X.ScrollScale.Height = 10
        Me.rptChart.Axis.X.ScrollScale.Visible = False
        Me.rptChart.Axis.X.ScrollScale.Width = 15
        Me.rptChart.Axis.X.TickmarkInterval = 0
        Me.rptChart.Axis.X2.Labels.Flip = False
        Me.rptChart.Axis.X2.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.ItemLabel
        Me.rptChart.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.rptChart.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.rptChart.Axis.X2.Labels.OrientationAngle = 0
        Me.rptChart.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.rptChart.Axis.X2.ScrollScale.Height = 10
        Me.rptChart.Axis.X2.ScrollScale.Visible = False
        Me.rptChart.Axis.X2.ScrollScale.Width = 15
        Me.rptChart.Axis.X2.TickmarkInterval = 0
        Me.rptChart.Axis.Y.Labels.Flip = False
        Me.rptChart.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.rptChart.Axis.Y.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.DataValue
        Me.rptChart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.00>"
        Me.rptChart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.rptChart.Axis.Y.Labels.OrientationAngle = 0
        Me.rptChart.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.rptChart.Axis.Y.ScrollScale.Height = 10
        Me.rptChart.Axis.Y.ScrollScale.Visible = False
        Me.rptChart.Axis.Y.ScrollScale.Width = 15
        Me.rptChart.Axis.Y.TickmarkInterval = 0
        Me.rptChart.Axis.Y2.Labels.Flip = False
        Me.rptChart.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.rptChart.Axis.Y2.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.DataValue
        Me.rptChart.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.00>"
        Me.rptChart.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.rptChart.Axis.Y2.Labels.OrientationAngle = 0
        Me.rptChart.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.rptChart.Axis.Y2.ScrollScale.Height = 10
        Me.rptChart.Axis.Y2.ScrollScale.Visible = False
        Me.rptChart.Axis.Y2.ScrollScale.Width = 15
        Me.rptChart.Axis.Y2.TickmarkInterval = 0
        Me.rptChart.Axis.Z.Labels.Flip = False
        Me.rptChart.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.rptChart.Axis.Z.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.None
        Me.rptChart.Axis.Z.Labels.ItemFormatString = ""
        Me.rptChart.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.rptChart.Axis.Z.Labels.OrientationAngle = 0
        Me.rptChart.Axis.Z.Labels.SeriesFormatString = ""
        Me.rptChart.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.rptChart.Axis.Z.ScrollScale.Height = 10
        Me.rptChart.Axis.Z.ScrollScale.Visible = False
        Me.rptChart.Axis.Z.ScrollScale.Width = 15
        Me.rptChart.Axis.Z.TickmarkInterval = 0
        Me.rptChart.Axis.Z2.Labels.Flip = False
        Me.rptChart.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.rptChart.Axis.Z2.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.None
        Me.rptChart.Axis.Z2.Labels.ItemFormatString = ""
        Me.rptChart.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.rptChart.Axis.Z2.Labels.OrientationAngle = 0
        Me.rptChart.Axis.Z2.Labels.SeriesFormatString = ""
        Me.rptChart.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.rptChart.Axis.Z2.ScrollScale.Height = 10
        Me.rptChart.Axis.Z2.ScrollScale.Visible = False
        Me.rptChart.Axis.Z2.ScrollScale.Width = 15
        Me.rptChart.Axis.Z2.TickmarkInterval = 0
        Me.rptChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rptChart.Location = New System.Drawing.Point(0, 0)
        Me.rptChart.Name = "rptChart"
        Me.rptChart.ScrollBarImage = Nothing
        Me.rptChart.Size = New System.Drawing.Size(724, 528)
        Me.rptChart.TabIndex = 0
        Me.rptChart.UserLayerIndex = Nothing
        '
        'ReportsMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(724, 638)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ReportsMain"
        Me.Tag = "Reports"
        Me.Text = "Reports"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraInkProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
