Namespace Tracker
Partial Class ContactsMain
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ContactsGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents EditCompanyBtn As Infragistics.Win.Misc.UltraButton
    Friend WithEvents top3 As System.Windows.Forms.Label
    Friend WithEvents top2 As System.Windows.Forms.Label
    Friend WithEvents top1 As System.Windows.Forms.Label
    Friend WithEvents ToolbarMain As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ExportExcel As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Folders")
        Dim Toolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim File As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim View As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        Dim Tools As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim Window As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
        Dim Help As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim Workspaces As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Workspaces")
        Dim Go As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
        Dim Navigation As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Navigation")
        Dim COpyFile As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("COpyFile")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim UltraFile As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim Preview As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
        Dim Close As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim UltraEdit As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
        Dim UltraView As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        Dim GroupBy As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GroupBy")
        Dim UltraFavorites As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Favorites")
        Dim UltraTools As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim NewTask As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
        Dim NewTimesheet As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
        Dim NewAttach As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
        Dim NewUser As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim UltraHelp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim AboutTracker As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
        Dim ViewStyle As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ViewStyle")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ContactsMain))
        Dim Views As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
        Dim Go1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ForwardList As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("ForwardList")
        Dim Views2 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
        Dim NewTask1 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewTask")
        Dim NewTimesheet1 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewTimesheet")
        Dim NewAttachment As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewAttachment")
        Dim NewUser1 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("NewUser")
        Dim Close1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim Folders As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Folders", "Folders")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim New1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("COpyFile")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NewTask2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
        Dim NewTimesheet2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
        Dim NewAttachment0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
        Dim NewUser2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
        Dim NewAttachment1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewAttach")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NewTask3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTask")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NewTimesheet3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewTimesheet")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim NewUser3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewUser")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim AboutTracker1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
        Dim AboutthisPage As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About this Page ...")
        Dim Window1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
        Dim MdiListTool1 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MdiListTool")
        Dim MdiListTool As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MdiListTool")
        Dim ExportExcelTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Print As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim PrintPreview As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
        Dim GroupBy1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GroupBy")
        Dim GroupBy2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Groupby2", "")
        Me.ExportExcel = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.EditCompanyBtn = New Infragistics.Win.Misc.UltraButton()
        Me.top3 = New System.Windows.Forms.Label()
        Me.top2 = New System.Windows.Forms.Label()
        Me.top1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ContactsGrid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ToolbarMain = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ContactsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.Controls.Add(Me.EditCompanyBtn)
        Me.Panel1.Controls.Add(Me.top3)
        Me.Panel1.Controls.Add(Me.top2)
        Me.Panel1.Controls.Add(Me.top1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 54)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(640, 40)
        Me.Panel1.TabIndex = 1
        '
        'EditCompanyBtn
        '
        Me.EditCompanyBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditCompanyBtn.Location = New System.Drawing.Point(548, 4)
        Me.EditCompanyBtn.Name = "EditCompanyBtn"
        Me.EditCompanyBtn.Size = New System.Drawing.Size(88, 23)
        Me.EditCompanyBtn.TabIndex = 3
        Me.EditCompanyBtn.Text = "Edit Company"
        '
        'top3
        '
        Me.top3.BackColor = System.Drawing.Color.Transparent
        Me.top3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.top3.ForeColor = System.Drawing.Color.White
        Me.top3.Location = New System.Drawing.Point(312, 4)
        Me.top3.Name = "top3"
        Me.top3.Size = New System.Drawing.Size(180, 36)
        Me.top3.TabIndex = 2
        Me.top3.Text = "ShippingAddress"
        '
        'top2
        '
        Me.top2.BackColor = System.Drawing.Color.Transparent
        Me.top2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.top2.ForeColor = System.Drawing.Color.White
        Me.top2.Location = New System.Drawing.Point(160, 4)
        Me.top2.Name = "top2"
        Me.top2.Size = New System.Drawing.Size(148, 36)
        Me.top2.TabIndex = 1
        Me.top2.Text = "BillingAddress"
        '
        'top1
        '
        Me.top1.BackColor = System.Drawing.Color.Transparent
        Me.top1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.top1.ForeColor = System.Drawing.Color.White
        Me.top1.Location = New System.Drawing.Point(8, 4)
        Me.top1.Name = "top1"
        Me.top1.Size = New System.Drawing.Size(148, 36)
        Me.top1.TabIndex = 0
        Me.top1.Text = "CompanyName"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ContactsGrid)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 94)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(640, 404)
        Me.Panel2.TabIndex = 2
        '
        'ContactsGrid
        '
        Appearance1.BackColor = System.Drawing.Color.RosyBrown
        Appearance1.BackColor2 = System.Drawing.Color.RosyBrown
        Me.ContactsGrid.DisplayLayout.Appearance = Appearance1
        Appearance2.BackColor = System.Drawing.Color.White
        UltraGridBand1.Header.Appearance = Appearance2
        Me.ContactsGrid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ContactsGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ContactsGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ContactsGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.ContactsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContactsGrid.Location = New System.Drawing.Point(0, 0)
        Me.ContactsGrid.Name = "ContactsGrid"
        Me.ContactsGrid.Size = New System.Drawing.Size(640, 404)
        Me.ContactsGrid.TabIndex = 1
        '
        'ToolbarMain
        '
        Me.ToolbarMain.DockWithinContainer = Me
        Me.ToolbarMain.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolbarMain.MenuAnimationStyle = CType(2, Infragistics.Win.UltraWinToolbars.MenuAnimationStyle)
        Me.ToolbarMain.OptionSets.Add(OptionSet1)
        Me.ToolbarMain.ShowFullMenusDelay = 500
        Me.ToolbarMain.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Toolbar1.DockedColumn = 0
        Toolbar1.DockedRow = 0
        Toolbar1.Text = "Main Menu"
        Toolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {File, View, Tools, Window, Help})
        Workspaces.DockedColumn = 1
        Workspaces.DockedRow = 1
        Workspaces.Text = "Workspaces"
        Workspaces.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Go})
        Workspaces.Visible = False
        Navigation.DockedColumn = 0
        Navigation.DockedRow = 1
        Navigation.ShowInToolbarList = False
        Navigation.Text = "Navigation Menu"
        COpyFile.InstanceProps.IsFirstInGroup = True
        Export.InstanceProps.IsFirstInGroup = True
        Navigation.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {COpyFile, Export})
        Me.ToolbarMain.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Toolbar1, Workspaces, Navigation})
        UltraFile.SharedProps.Caption = "&File"
        Preview.InstanceProps.IsFirstInGroup = True
        Close.InstanceProps.IsFirstInGroup = True
        UltraFile.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Preview, Close})
        UltraEdit.SharedProps.Caption = "&Edit"
        UltraView.SharedProps.Caption = "&View"
        UltraView.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {GroupBy})
        UltraFavorites.SharedProps.Caption = "F&avorites"
        UltraTools.SharedProps.Caption = "&Tools"
        NewTask.InstanceProps.IsFirstInGroup = True
        Export1.InstanceProps.IsFirstInGroup = True
        UltraTools.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NewTask, NewTimesheet, NewAttach, NewUser, Export1})
        UltraHelp.SharedProps.Caption = "&Help"
        AboutTracker.InstanceProps.IsFirstInGroup = True
        UltraHelp.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {AboutTracker})
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        ViewStyle.SharedProps.AppearancesSmall.Appearance = Appearance3
        ViewStyle.SharedProps.Caption = "ViewStyle"
        ViewStyle.SharedProps.DisplayStyle = CType(5, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        ViewStyle.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Views})
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Go1.SharedProps.AppearancesSmall.Appearance = Appearance4
        Go1.SharedProps.Caption = "Go"
        Go1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ForwardList.DisplayCheckmark = False
        ForwardList.SharedProps.Caption = "New"
        Views2.DisplayCheckmark = False
        NewTask1.Key = "NewTask"
        NewTask1.Text = "New Task"
        NewTimesheet1.Key = "NewTimesheet"
        NewTimesheet1.Text = "New Timesheet"
        NewAttachment.Key = "NewAttachment"
        NewAttachment.Text = "New Attachment"
        NewUser1.Key = "NewUser"
        NewUser1.Text = "New User"
        Views2.ListToolItems.Add(NewTask1)
        Views2.ListToolItems.Add(NewTimesheet1)
        Views2.ListToolItems.Add(NewAttachment)
        Views2.ListToolItems.Add(NewUser1)
        Views2.SharedProps.Caption = "Views"
        Close1.SharedProps.Caption = "Close"
        Folders.OptionSetKey = "Folders"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Folders.SharedProps.AppearancesSmall.Appearance = Appearance5
        Folders.SharedProps.Caption = "Folders"
        Folders.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        New1.AllowTearaway = True
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        New1.SharedProps.AppearancesSmall.Appearance = Appearance6
        New1.SharedProps.Caption = "New ..."
        New1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        New1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {NewTask2, NewTimesheet2, NewAttachment0, NewUser2})
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        NewAttachment1.SharedProps.AppearancesSmall.Appearance = Appearance7
        NewAttachment1.SharedProps.Caption = "New Attachment"
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        NewTask3.SharedProps.AppearancesSmall.Appearance = Appearance8
        NewTask3.SharedProps.Caption = "New Task"
        NewTask3.SharedProps.MergeOrder = 11
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        NewTimesheet3.SharedProps.AppearancesSmall.Appearance = Appearance9
        NewTimesheet3.SharedProps.Caption = "New Timesheet"
        NewTimesheet3.SharedProps.MergeOrder = 12
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        NewUser3.SharedProps.AppearancesSmall.Appearance = Appearance10
        NewUser3.SharedProps.Caption = "New Contact"
        NewUser3.SharedProps.MergeOrder = 15
        AboutTracker1.SharedProps.Caption = "About Tracker ..."
        AboutthisPage.SharedProps.Caption = "About this Page ..."
        Window1.SharedProps.Caption = "&Window"
        Window1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MdiListTool1})
        MdiListTool.SharedProps.Caption = "MdiListTool"
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ExportExcelTool.SharedProps.AppearancesSmall.Appearance = Appearance11
        ExportExcelTool.SharedProps.Caption = "Export to Excel"
        ExportExcelTool.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ExportExcelTool.SharedProps.MergeOrder = 80
        Print.SharedProps.Caption = "Print"
        PrintPreview.SharedProps.Caption = "Print Preview"
        GroupBy1.SharedProps.Caption = "Show Group By ..."
        GroupBy2.SharedProps.Caption = "Groupby2"
        Me.ToolbarMain.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {UltraFile, UltraEdit, UltraView, UltraFavorites, UltraTools, UltraHelp, ViewStyle, Go1, ForwardList, Views2, Close1, Folders, New1, NewAttachment1, NewTask3, NewTimesheet3, NewUser3, AboutTracker1, AboutthisPage, Window1, MdiListTool, ExportExcelTool, Print, PrintPreview, GroupBy1, GroupBy2})
        '
        '_MainForm_Toolbars_Dock_Area_Top
        '
        Me._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(640, 54)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 498)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(640, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 54)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 444)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(640, 54)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 444)
        Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolbarMain
        '
        'ContactsMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(640, 498)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Name = "ContactsMain"
        Me.Tag = "Contacts"
        Me.Text = "Contacts"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.ContactsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
