Namespace Tracker
Partial Class TaskDetails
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
    Friend WithEvents UltraInkProvider1 As Infragistics.Win.Ink.UltraInkProvider
    Friend WithEvents TabMain As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ToolbarMain As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents Title As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TypeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateDue As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DateAssigned As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents AssignedToCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ActualHours As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents EstHours As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DateCompleted As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents StatusCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DateStart As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents ModuleCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents PriorityCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents PercentagePg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ProgressTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents NewAttachment As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Description As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraDropDownButton1 As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents DeleteBtn As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Workspace As System.Windows.Forms.Label
    Friend WithEvents ImageSmall As System.Windows.Forms.ImageList
    Friend WithEvents AttachmentsGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CalendarDateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim CalendarDateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TaskDetails))
        Dim CalendarDateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim CalendarDateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Folders")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenu_Tool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenu_Tool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
        Dim PopupMenu_Tool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Workspaces")
        Dim ComboBox_Tool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("WorkspacesCombo")
        Dim Button_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Navigation")
        Dim PopupMenu_Tool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ViewStyle")
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("SaveEdit Menu")
        Dim Button_Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save and Close")
        Dim Button_Tool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Button_Tool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Button_Tool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim Button_Tool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Attach")
        Dim PopupMenu_Tool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim Button_Tool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save and Close")
        Dim Button_Tool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Button_Tool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim PopupMenu_Tool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
        Dim Button_Tool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Button_Tool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Button_Tool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim PopupMenu_Tool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        Dim PopupMenu_Tool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Favorites")
        Dim PopupMenu_Tool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim Button_Tool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Options")
        Dim ComboBox_Tool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("WorkspacesCombo")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim PopupMenu_Tool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Back")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim List_Tool1 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("BackList")
        Dim PopupMenu_Tool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("NewItem")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim List_Tool2 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("ForwardList")
        Dim Button_Tool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Up")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button_Tool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Search")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenu_Tool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ViewStyle")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim List_Tool3 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
        Dim Button_Tool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Go")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim List_Tool4 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("BackList")
        Dim List_Tool5 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("ForwardList")
        Dim List_Tool6 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Views")
        Dim ListToolItem1 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("Icons")
        Dim ListToolItem2 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("List")
        Dim ListToolItem3 As Infragistics.Win.UltraWinToolbars.ListToolItem = New Infragistics.Win.UltraWinToolbars.ListToolItem("Details")
        Dim Button_Tool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Folders", "Folders")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button_Tool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Options")
        Dim Button_Tool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save and Close")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button_Tool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button_Tool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button_Tool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button_Tool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Attach")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button_Tool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Button_Tool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About this page")
        Dim Button_Tool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
        Dim PopupMenu_Tool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim Button_Tool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About Tracker ...")
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Workspace = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ActualHours = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.EstHours = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.DateAssigned = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.DateCompleted = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.AssignedToCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.StatusCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ImageSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.Label9 = New System.Windows.Forms.Label
        Me.DateStart = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.DateDue = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Description = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ProgressTrackBar = New System.Windows.Forms.TrackBar
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl1 = New System.Windows.Forms.Label
        Me.Title = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TypeCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ModuleCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.PriorityCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.PercentagePg = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.AttachmentsGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.DeleteBtn = New Infragistics.Win.Misc.UltraButton
        Me.UltraDropDownButton1 = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraInkProvider1 = New Infragistics.Win.Ink.UltraInkProvider
        Me.TabMain = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ToolbarMain = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.ActualHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EstHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateAssigned, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateCompleted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AssignedToCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateDue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModuleCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriorityCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.AttachmentsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraInkProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMain.SuspendLayout()
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Workspace)
        Me.UltraTabPageControl4.Controls.Add(Me.Label7)
        Me.UltraTabPageControl4.Controls.Add(Me.Label10)
        Me.UltraTabPageControl4.Controls.Add(Me.Label12)
        Me.UltraTabPageControl4.Controls.Add(Me.Label4)
        Me.UltraTabPageControl4.Controls.Add(Me.Label6)
        Me.UltraTabPageControl4.Controls.Add(Me.ActualHours)
        Me.UltraTabPageControl4.Controls.Add(Me.EstHours)
        Me.UltraTabPageControl4.Controls.Add(Me.DateAssigned)
        Me.UltraTabPageControl4.Controls.Add(Me.DateCompleted)
        Me.UltraTabPageControl4.Controls.Add(Me.AssignedToCombo)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl4.Controls.Add(Me.Label13)
        Me.UltraTabPageControl4.Controls.Add(Me.Label5)
        Me.UltraTabPageControl4.Controls.Add(Me.StatusCombo)
        Me.UltraTabPageControl4.Controls.Add(Me.Label9)
        Me.UltraTabPageControl4.Controls.Add(Me.DateStart)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl4.Controls.Add(Me.Label3)
        Me.UltraTabPageControl4.Controls.Add(Me.DateDue)
        Me.UltraTabPageControl4.Controls.Add(Me.Description)
        Me.UltraTabPageControl4.Controls.Add(Me.ProgressTrackBar)
        Me.UltraTabPageControl4.Controls.Add(Me.Label8)
        Me.UltraTabPageControl4.Controls.Add(Me.Label1)
        Me.UltraTabPageControl4.Controls.Add(Me.lbl1)
        Me.UltraTabPageControl4.Controls.Add(Me.Title)
        Me.UltraTabPageControl4.Controls.Add(Me.TypeCombo)
        Me.UltraTabPageControl4.Controls.Add(Me.ModuleCombo)
        Me.UltraTabPageControl4.Controls.Add(Me.PriorityCombo)
        Me.UltraTabPageControl4.Controls.Add(Me.PercentagePg)
        Me.UltraTabPageControl4.Controls.Add(Me.Label2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(706, 400)
        '
        'Workspace
        '
        Me.Workspace.Location = New System.Drawing.Point(608, 156)
        Me.Workspace.Name = "Workspace"
        Me.Workspace.Size = New System.Drawing.Size(68, 24)
        Me.Workspace.TabIndex = 21
        Me.Workspace.Text = "Workspace"
        Me.Workspace.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(20, 376)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 17)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Date completed:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(400, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 17)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Est Hours:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(264, 376)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 17)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Actual hours:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(452, 376)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 17)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Date assigned:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 17)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Assigned To:"
        '
        'ActualHours
        '
        Me.ActualHours.Location = New System.Drawing.Point(340, 376)
        Me.ActualHours.MaxValue = 1000
        Me.ActualHours.MinValue = 0
        Me.ActualHours.Name = "ActualHours"
        Me.ActualHours.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ActualHours.Size = New System.Drawing.Size(100, 21)
        Me.ActualHours.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.ActualHours.TabIndex = 26
        '
        'EstHours
        '
        Me.EstHours.Location = New System.Drawing.Point(460, 160)
        Me.EstHours.MaxValue = 1000
        Me.EstHours.MinValue = 0
        Me.EstHours.Name = "EstHours"
        Me.EstHours.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EstHours.Size = New System.Drawing.Size(100, 21)
        Me.EstHours.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.EstHours.TabIndex = 20
        '
        'DateAssigned
        '
        CalendarDateButton1.Caption = "Today"
        Me.DateAssigned.DateButtons.Add(CalendarDateButton1)
        Me.DateAssigned.Location = New System.Drawing.Point(536, 376)
        Me.DateAssigned.Name = "DateAssigned"
        Me.DateAssigned.NonAutoSizeHeight = 23
        Me.DateAssigned.Size = New System.Drawing.Size(140, 21)
        Me.DateAssigned.TabIndex = 28
        Me.DateAssigned.Value = New Date(2003, 9, 21, 0, 0, 0, 0)
        '
        'DateCompleted
        '
        CalendarDateButton2.Caption = "Today"
        Me.DateCompleted.DateButtons.Add(CalendarDateButton2)
        Me.DateCompleted.Location = New System.Drawing.Point(112, 376)
        Me.DateCompleted.Name = "DateCompleted"
        Me.DateCompleted.NonAutoSizeHeight = 23
        Me.DateCompleted.Size = New System.Drawing.Size(140, 21)
        Me.DateCompleted.TabIndex = 24
        Me.DateCompleted.Value = New Date(2003, 9, 21, 0, 0, 0, 0)
        '
        'AssignedToCombo
        '
        UltraGridBand1.ColHeadersVisible = False
        Me.AssignedToCombo.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.AssignedToCombo.DisplayMember = ""
        Me.AssignedToCombo.Location = New System.Drawing.Point(92, 160)
        Me.AssignedToCombo.Name = "AssignedToCombo"
        Me.AssignedToCombo.Size = New System.Drawing.Size(300, 22)
        Me.AssignedToCombo.TabIndex = 18
        Me.AssignedToCombo.ValueMember = ""
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(8, 360)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(692, 4)
        Me.Panel3.TabIndex = 135
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Location = New System.Drawing.Point(9, 196)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(692, 4)
        Me.Panel2.TabIndex = 133
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(412, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 17)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "% Complete:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(248, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 17)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Status:"
        '
        'StatusCombo
        '
        UltraGridBand2.ColHeadersVisible = False
        Me.StatusCombo.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.StatusCombo.DisplayMember = ""
        Me.StatusCombo.ImageList = Me.ImageSmall
        Me.StatusCombo.Location = New System.Drawing.Point(300, 96)
        Me.StatusCombo.Name = "StatusCombo"
        Me.StatusCombo.Size = New System.Drawing.Size(92, 22)
        Me.StatusCombo.TabIndex = 9
        Me.StatusCombo.ValueMember = ""
        '
        'ImageSmall
        '
        Me.ImageSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageSmall.ImageStream = CType(resources.GetObject("ImageSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageSmall.TransparentColor = System.Drawing.Color.White
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(16, 132)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 17)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Start date:"
        '
        'DateStart
        '
        CalendarDateButton3.Caption = "Today"
        Me.DateStart.DateButtons.Add(CalendarDateButton3)
        Me.DateStart.Location = New System.Drawing.Point(92, 128)
        Me.DateStart.Name = "DateStart"
        Me.DateStart.NonAutoSizeHeight = 23
        Me.DateStart.Size = New System.Drawing.Size(140, 21)
        Me.DateStart.TabIndex = 11
        Me.DateStart.Value = New Date(2003, 9, 21, 0, 0, 0, 0)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(8, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(692, 4)
        Me.Panel1.TabIndex = 127
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Due date:"
        '
        'DateDue
        '
        CalendarDateButton4.Caption = "Today"
        Me.DateDue.DateButtons.Add(CalendarDateButton4)
        Me.DateDue.Location = New System.Drawing.Point(92, 96)
        Me.DateDue.Name = "DateDue"
        Me.DateDue.NonAutoSizeHeight = 23
        Me.DateDue.Size = New System.Drawing.Size(140, 21)
        Me.DateDue.TabIndex = 7
        Me.DateDue.Value = New Date(2003, 9, 21, 0, 0, 0, 0)
        '
        'Description
        '
        Me.Description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Description.Location = New System.Drawing.Point(12, 204)
        Me.Description.Multiline = True
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(688, 144)
        Me.Description.TabIndex = 22
        '
        'ProgressTrackBar
        '
        Me.ProgressTrackBar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ProgressTrackBar.Location = New System.Drawing.Point(488, 100)
        Me.ProgressTrackBar.Maximum = 100
        Me.ProgressTrackBar.Name = "ProgressTrackBar"
        Me.ProgressTrackBar.Size = New System.Drawing.Size(84, 45)
        Me.ProgressTrackBar.TabIndex = 15
        Me.ProgressTrackBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ProgressTrackBar.Value = 50
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(248, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 17)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Priority:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Title:"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.Location = New System.Drawing.Point(16, 44)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(44, 17)
        Me.lbl1.TabIndex = 2
        Me.lbl1.Text = "Module:"
        '
        'Title
        '
        Me.Title.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Title.Location = New System.Drawing.Point(64, 12)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(636, 21)
        Me.Title.TabIndex = 1
        '
        'TypeCombo
        '
        UltraGridBand3.ColHeadersVisible = False
        Me.TypeCombo.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.TypeCombo.DisplayMember = ""
        Me.TypeCombo.ImageList = Me.ImageSmall
        Me.TypeCombo.Location = New System.Drawing.Point(328, 44)
        Me.TypeCombo.Name = "TypeCombo"
        Me.TypeCombo.Size = New System.Drawing.Size(120, 22)
        Me.TypeCombo.TabIndex = 5
        Me.TypeCombo.ValueMember = ""
        '
        'ModuleCombo
        '
        UltraGridBand4.ColHeadersVisible = False
        Me.ModuleCombo.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.ModuleCombo.DisplayMember = ""
        Me.ModuleCombo.ImageList = Me.ImageSmall
        Me.ModuleCombo.Location = New System.Drawing.Point(64, 44)
        Me.ModuleCombo.Name = "ModuleCombo"
        Me.ModuleCombo.Size = New System.Drawing.Size(168, 22)
        Me.ModuleCombo.TabIndex = 3
        Me.ModuleCombo.ValueMember = ""
        '
        'PriorityCombo
        '
        UltraGridBand5.ColHeadersVisible = False
        Me.PriorityCombo.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.PriorityCombo.DisplayMember = ""
        Me.PriorityCombo.ImageList = Me.ImageSmall
        Me.PriorityCombo.Location = New System.Drawing.Point(300, 128)
        Me.PriorityCombo.Name = "PriorityCombo"
        Me.PriorityCombo.Size = New System.Drawing.Size(92, 22)
        Me.PriorityCombo.TabIndex = 13
        Me.PriorityCombo.ValueMember = ""
        '
        'PercentagePg
        '
        Me.PercentagePg.Location = New System.Drawing.Point(576, 100)
        Me.PercentagePg.Name = "PercentagePg"
        Me.PercentagePg.Size = New System.Drawing.Size(84, 20)
        Me.PercentagePg.TabIndex = 16
        Me.PercentagePg.Text = "[Formatted]"
        Me.PercentagePg.Value = 50
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(244, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Type of task:"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.AttachmentsGrid)
        Me.UltraTabPageControl2.Controls.Add(Me.DeleteBtn)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraDropDownButton1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(706, 400)
        '
        'AttachmentsGrid
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.AttachmentsGrid.DisplayLayout.Appearance = Appearance1
        Me.AttachmentsGrid.DisplayLayout.AutoFitColumns = True
        Me.AttachmentsGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.AttachmentsGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.AttachmentsGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.AttachmentsGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.AttachmentsGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttachmentsGrid.Location = New System.Drawing.Point(8, 8)
        Me.AttachmentsGrid.Name = "AttachmentsGrid"
        Me.AttachmentsGrid.Size = New System.Drawing.Size(612, 384)
        Me.AttachmentsGrid.TabIndex = 0
        '
        'DeleteBtn
        '
        Me.DeleteBtn.Location = New System.Drawing.Point(624, 12)
        Me.DeleteBtn.Name = "DeleteBtn"
        Me.DeleteBtn.Size = New System.Drawing.Size(76, 28)
        Me.DeleteBtn.TabIndex = 1
        Me.DeleteBtn.Text = "Delete"
        '
        'UltraDropDownButton1
        '
        Me.UltraDropDownButton1.Location = New System.Drawing.Point(624, 8)
        Me.UltraDropDownButton1.Name = "UltraDropDownButton1"
        Me.UltraDropDownButton1.PopupItemKey = Nothing
        Me.UltraDropDownButton1.PopupItemProvider = Nothing
        Me.UltraDropDownButton1.TabIndex = 3
        '
        'UltraInkProvider1
        '
        Me.UltraInkProvider1.ContainingControl = Me
        '
        'TabMain
        '
        Me.TabMain.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.TabMain.Controls.Add(Me.UltraTabPageControl2)
        Me.TabMain.Controls.Add(Me.UltraTabPageControl4)
        Me.TabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMain.Location = New System.Drawing.Point(0, 54)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.TabMain.Size = New System.Drawing.Size(710, 426)
        Me.TabMain.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl4
        UltraTab1.Text = "Task"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Attachments"
        Me.TabMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(706, 400)
        '
        'ToolbarMain
        '
        Me.ToolbarMain.DockWithinContainer = Me
        Me.ToolbarMain.ImageListLarge = Me.imageList1
        Me.ToolbarMain.ImageListSmall = Me.imageList1
        Me.ToolbarMain.OptionSets.Add(OptionSet1)
        Me.ToolbarMain.ShowFullMenusDelay = 500
        Me.ToolbarMain.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.Text = "Main Menu"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenu_Tool1, PopupMenu_Tool2, PopupMenu_Tool3})
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        UltraToolbar2.Text = "Workspaces"
        ComboBox_Tool1.InstanceProps.Width = 295
        UltraToolbar2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBox_Tool1, Button_Tool1})
        UltraToolbar2.Visible = False
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 1
        UltraToolbar3.ShowInToolbarList = False
        UltraToolbar3.Text = "Navigation Menu"
        PopupMenu_Tool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenu_Tool4})
        UltraToolbar3.Visible = False
        UltraToolbar4.DockedColumn = 0
        UltraToolbar4.DockedRow = 1
        UltraToolbar4.Text = "SaveEdit Menu"
        Button_Tool3.InstanceProps.IsFirstInGroup = True
        Button_Tool6.InstanceProps.IsFirstInGroup = True
        UltraToolbar4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Button_Tool2, Button_Tool3, Button_Tool4, Button_Tool5, Button_Tool6})
        Me.ToolbarMain.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3, UltraToolbar4})
        PopupMenu_Tool5.SharedProps.Caption = "&File"
        Button_Tool7.InstanceProps.IsFirstInGroup = True
        Button_Tool8.InstanceProps.IsFirstInGroup = True
        Button_Tool9.InstanceProps.IsFirstInGroup = True
        PopupMenu_Tool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Button_Tool7, Button_Tool8, Button_Tool9})
        PopupMenu_Tool6.SharedProps.Caption = "&Edit"
        PopupMenu_Tool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Button_Tool10, Button_Tool11, Button_Tool12})
        PopupMenu_Tool7.SharedProps.Caption = "&View"
        PopupMenu_Tool8.SharedProps.Caption = "F&avorites"
        PopupMenu_Tool9.SharedProps.Caption = "&Tools"
        PopupMenu_Tool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Button_Tool13})
        ComboBox_Tool2.AutoComplete = True
        ComboBox_Tool2.DropDownStyle = Infragistics.Win.DropDownStyle.Default
        ComboBox_Tool2.SharedProps.Caption = "Workspaces"
        ComboBox_Tool2.Text = "Workspaces"
        ComboBox_Tool2.ValueList = ValueList1
        PopupMenu_Tool10.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        PopupMenu_Tool10.InstanceProps.Caption = "Back"
        PopupMenu_Tool10.InstanceProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        PopupMenu_Tool10.SharedProps.AppearancesSmall.Appearance = Appearance2
        PopupMenu_Tool10.SharedProps.Caption = "Back"
        PopupMenu_Tool10.SharedProps.Enabled = False
        PopupMenu_Tool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {List_Tool1})
        PopupMenu_Tool11.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        PopupMenu_Tool11.InstanceProps.Caption = "Forward"
        PopupMenu_Tool11.InstanceProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        PopupMenu_Tool11.SharedProps.AppearancesSmall.Appearance = Appearance3
        PopupMenu_Tool11.SharedProps.Caption = "New"
        PopupMenu_Tool11.SharedProps.CustomizerCaption = "Forward"
        PopupMenu_Tool11.SharedProps.Enabled = False
        PopupMenu_Tool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {List_Tool2})
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Button_Tool14.SharedProps.AppearancesSmall.Appearance = Appearance4
        Button_Tool14.SharedProps.Caption = "Up"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Button_Tool15.SharedProps.AppearancesSmall.Appearance = Appearance5
        Button_Tool15.SharedProps.Caption = "Search"
        Button_Tool15.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        PopupMenu_Tool12.SharedProps.AppearancesSmall.Appearance = Appearance6
        PopupMenu_Tool12.SharedProps.Caption = "ViewStyle"
        PopupMenu_Tool12.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        PopupMenu_Tool12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {List_Tool3})
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Button_Tool16.SharedProps.AppearancesSmall.Appearance = Appearance7
        Button_Tool16.SharedProps.Caption = "Go"
        Button_Tool16.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        List_Tool4.DisplayCheckmark = False
        List_Tool4.SharedProps.Caption = "BackList"
        List_Tool5.DisplayCheckmark = False
        List_Tool5.SharedProps.Caption = "New"
        ListToolItem1.Key = "Icons"
        ListToolItem1.Text = "Icons"
        ListToolItem2.Key = "List"
        ListToolItem2.Text = "List"
        ListToolItem3.Key = "Details"
        ListToolItem3.Text = "Details"
        List_Tool6.ListToolItems.Add(ListToolItem1)
        List_Tool6.ListToolItems.Add(ListToolItem2)
        List_Tool6.ListToolItems.Add(ListToolItem3)
        List_Tool6.SharedProps.Caption = "Views"
        Button_Tool17.SharedProps.Caption = "Close"
        StateButtonTool1.OptionSetKey = "Folders"
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        StateButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance8
        StateButtonTool1.SharedProps.Caption = "Folders"
        StateButtonTool1.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Button_Tool18.SharedProps.Caption = "Options"
        Button_Tool18.SharedProps.CustomizerCaption = "Options"
        Button_Tool18.SharedProps.Tag = "Options"
        Button_Tool18.Tag = "Options"
        Appearance9.Image = 17
        Button_Tool19.SharedProps.AppearancesSmall.Appearance = Appearance9
        Button_Tool19.SharedProps.Caption = "&Save and Close"
        Button_Tool19.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance10.Image = 12
        Button_Tool20.SharedProps.AppearancesSmall.Appearance = Appearance10
        Button_Tool20.SharedProps.Caption = "Cut"
        Appearance11.Image = 13
        Button_Tool21.SharedProps.AppearancesSmall.Appearance = Appearance11
        Button_Tool21.SharedProps.Caption = "Copy"
        Appearance12.Image = 14
        Button_Tool22.SharedProps.AppearancesSmall.Appearance = Appearance12
        Button_Tool22.SharedProps.Caption = "Paste"
        Appearance13.Image = 16
        Button_Tool23.SharedProps.AppearancesSmall.Appearance = Appearance13
        Button_Tool23.SharedProps.Caption = "Attach"
        Button_Tool23.SharedProps.ToolTipText = "Attach a file"
        Button_Tool24.SharedProps.Caption = "Delete"
        Button_Tool25.SharedProps.Caption = "About this page ..."
        Button_Tool26.SharedProps.Caption = "About Tracker ..."
        PopupMenu_Tool13.SharedProps.Caption = "&Help"
        PopupMenu_Tool13.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Button_Tool27.InstanceProps.IsFirstInGroup = True
        PopupMenu_Tool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Button_Tool27})
        Me.ToolbarMain.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenu_Tool5, PopupMenu_Tool6, PopupMenu_Tool7, PopupMenu_Tool8, PopupMenu_Tool9, ComboBox_Tool2, PopupMenu_Tool10, PopupMenu_Tool11, Button_Tool14, Button_Tool15, PopupMenu_Tool12, Button_Tool16, List_Tool4, List_Tool5, List_Tool6, Button_Tool17, StateButtonTool1, Button_Tool18, Button_Tool19, Button_Tool20, Button_Tool21, Button_Tool22, Button_Tool23, Button_Tool24, Button_Tool25, Button_Tool26, PopupMenu_Tool13})
        '
        'imageList1
        '
        Me.imageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Silver
        '
        '_MainForm_Toolbars_Dock_Area_Top
        '
        Me._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(710, 54)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 480)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(710, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 54)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 426)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolbarMain
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(710, 54)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 426)
        Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolbarMain
        '
        'TaskDetails
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(710, 480)
        Me.Controls.Add(Me.TabMain)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "TaskDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Task Details"
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.ActualHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EstHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateAssigned, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateCompleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AssignedToCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateDue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModuleCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriorityCombo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.AttachmentsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraInkProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMain.ResumeLayout(False)
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
