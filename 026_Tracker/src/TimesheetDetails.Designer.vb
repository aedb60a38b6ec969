Namespace Tracker
Partial Public Class TimesheetDetails

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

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

    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents IssueCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UserCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Approved As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Hours As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DateWorkedOn As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Notes As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateAdded As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.IssueCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UserCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Approved = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Hours = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.DateWorkedOn = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Notes = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DateAdded = New System.Windows.Forms.Label
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.IssueCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateWorkedOn, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 54)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.Size = New System.Drawing.Size(478, 334)
        Me.UltraTabControl1.TabIndex = 0
        Me.UltraTabControl1.TabPageMargins.ForceSerialization = True
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Details"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        Me.UltraTabControl1.Controls.SetChildIndex(Me.UltraTabPageControl1, 0)
        '
        'ToolbarMain
        '
        Me.ToolbarMain.MenuSettings.ForceSerialization = True
        Me.ToolbarMain.ToolbarSettings.ForceSerialization = True
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.IssueCombo)
        Me.UltraTabPageControl1.Controls.Add(Me.UserCombo)
        Me.UltraTabPageControl1.Controls.Add(Me.Approved)
        Me.UltraTabPageControl1.Controls.Add(Me.Label4)
        Me.UltraTabPageControl1.Controls.Add(Me.Label8)
        Me.UltraTabPageControl1.Controls.Add(Me.Label12)
        Me.UltraTabPageControl1.Controls.Add(Me.Hours)
        Me.UltraTabPageControl1.Controls.Add(Me.DateWorkedOn)
        Me.UltraTabPageControl1.Controls.Add(Me.Notes)
        Me.UltraTabPageControl1.Controls.Add(Me.Label9)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.DateAdded)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(474, 308)
        '
        'IssueCombo
        '
        Me.IssueCombo.DisplayMember = ""
        Me.IssueCombo.Location = New System.Drawing.Point(76, 48)
        Me.IssueCombo.Name = "IssueCombo"
        Me.IssueCombo.Size = New System.Drawing.Size(260, 22)
        Me.IssueCombo.TabIndex = 3
        Me.IssueCombo.ValueMember = ""
        '
        'UserCombo
        '
        Me.UserCombo.DisplayMember = ""
        Me.UserCombo.Location = New System.Drawing.Point(76, 16)
        Me.UserCombo.Name = "UserCombo"
        Me.UserCombo.Size = New System.Drawing.Size(260, 22)
        Me.UserCombo.TabIndex = 1
        Me.UserCombo.ValueMember = ""
        '
        'Approved
        '
        Me.Approved.Location = New System.Drawing.Point(344, 124)
        Me.Approved.Name = "Approved"
        Me.Approved.TabIndex = 8
        Me.Approved.Text = "Approved"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(36, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "User:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(36, 116)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 17)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Date:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(28, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 17)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Hours:"
        '
        'Hours
        '
        Me.Hours.Location = New System.Drawing.Point(76, 80)
        Me.Hours.MaxValue = 1000
        Me.Hours.MinValue = 0
        Me.Hours.Name = "Hours"
        Me.Hours.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Hours.Size = New System.Drawing.Size(100, 22)
        Me.Hours.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.Hours.TabIndex = 5
        '
        'DateWorkedOn
        '
        DateButton1.Caption = "Today"
        Me.DateWorkedOn.DateButtons.Add(DateButton1)
        Me.DateWorkedOn.Location = New System.Drawing.Point(76, 116)
        Me.DateWorkedOn.Name = "DateWorkedOn"
        Me.DateWorkedOn.NonAutoSizeHeight = 23
        Me.DateWorkedOn.Size = New System.Drawing.Size(148, 23)
        Me.DateWorkedOn.TabIndex = 7
        Me.DateWorkedOn.Value = New Date(2003, 9, 21, 0, 0, 0, 0)
        '
        'Notes
        '
        Me.Notes.Location = New System.Drawing.Point(76, 148)
        Me.Notes.Multiline = True
        Me.Notes.Name = "Notes"
        Me.Notes.Size = New System.Drawing.Size(384, 108)
        Me.Notes.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(28, 268)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 17)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Date Added:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(32, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Notes"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Task:"
        '
        'DateAdded
        '
        Me.DateAdded.Location = New System.Drawing.Point(104, 268)
        Me.DateAdded.Name = "DateAdded"
        Me.DateAdded.Size = New System.Drawing.Size(292, 23)
        Me.DateAdded.TabIndex = 12
        '
        'TimesheetDetails
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(478, 388)
        Me.Name = "TimesheetDetails"
        Me.Text = "Timesheet Details"
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.IssueCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateWorkedOn, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
End Namespace
