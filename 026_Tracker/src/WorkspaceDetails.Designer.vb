Namespace Tracker
	Partial Class WorkspaceDetails

#Region " Windows Form Designer generated code "

		'This call is required by the Windows Form Designer.
		<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.StatusCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
		Me.CompanyNameCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Description = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
		Me.DateAdded = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabControl1.SuspendLayout()
		Me.UltraTabPageControl1.SuspendLayout()
		CType(Me.StatusCombo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CompanyNameCombo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ToolbarMain.MenuSettings, Infragistics.Win.UltraWinToolbars.SettingsBase).ForceSerialization = True
		CType(Me.ToolbarMain.ToolbarSettings, Infragistics.Win.UltraWinToolbars.SettingsBase).ForceSerialization = True
		'
		'UltraTabControl1
		'
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
		Me.UltraTabControl1.Location = New System.Drawing.Point(0, 54)
		Me.UltraTabControl1.Name = "UltraTabControl1"
		Me.UltraTabControl1.Size = New System.Drawing.Size(478, 170)
		Me.UltraTabControl1.TabIndex = 0
		Me.UltraTabControl1.TabPageMargins.ForceSerialization = True
		UltraTab1.TabPage = Me.UltraTabPageControl1
		UltraTab1.Text = "Details"
		Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
		Me.UltraTabControl1.Controls.SetChildIndex(Me.UltraTabPageControl1, 0)
		'
		'UltraTabPageControl1
		'
		Me.UltraTabPageControl1.Controls.Add(Me.StatusCombo)
		Me.UltraTabPageControl1.Controls.Add(Me.CompanyNameCombo)
		Me.UltraTabPageControl1.Controls.Add(Me.Label3)
		Me.UltraTabPageControl1.Controls.Add(Me.Description)
		Me.UltraTabPageControl1.Controls.Add(Me.DateAdded)
		Me.UltraTabPageControl1.Controls.Add(Me.Label9)
		Me.UltraTabPageControl1.Controls.Add(Me.Label7)
		Me.UltraTabPageControl1.Controls.Add(Me.Label2)
		Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
		Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
		Me.UltraTabPageControl1.Size = New System.Drawing.Size(474, 144)
		'
		'StatusCombo
		'
		Me.StatusCombo.DisplayMember = ""
		Me.StatusCombo.Location = New System.Drawing.Point(104, 80)
		Me.StatusCombo.Name = "StatusCombo"
		Me.StatusCombo.Size = New System.Drawing.Size(188, 22)
		Me.StatusCombo.TabIndex = 5
		Me.StatusCombo.ValueMember = ""
		'
		'CompanyNameCombo
		'
		Me.CompanyNameCombo.DisplayMember = ""
		Me.CompanyNameCombo.Location = New System.Drawing.Point(104, 16)
		Me.CompanyNameCombo.Name = "CompanyNameCombo"
		Me.CompanyNameCombo.Size = New System.Drawing.Size(356, 22)
		Me.CompanyNameCombo.TabIndex = 1
		Me.CompanyNameCombo.ValueMember = ""
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(31, 48)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(64, 17)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "Description:"
		'
		'Description
		'
		Me.Description.Location = New System.Drawing.Point(104, 48)
		Me.Description.Name = "Description"
		Me.Description.Size = New System.Drawing.Size(356, 22)
		Me.Description.TabIndex = 3
		'
		'DateAdded
		'
		Me.DateAdded.Location = New System.Drawing.Point(104, 112)
		Me.DateAdded.Name = "DateAdded"
		Me.DateAdded.Size = New System.Drawing.Size(284, 23)
		Me.DateAdded.TabIndex = 7
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(28, 116)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(67, 17)
		Me.Label9.TabIndex = 6
		Me.Label9.Text = "Date Added:"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(56, 80)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(39, 17)
		Me.Label7.TabIndex = 4
		Me.Label7.Text = "Status:"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(8, 16)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(87, 17)
		Me.Label2.TabIndex = 0
		Me.Label2.Text = "Company Name:"
		'
		'WorkspaceDetails
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
		Me.ClientSize = New System.Drawing.Size(478, 224)
		Me.Name = "WorkspaceDetails"
		Me.Text = "Workspace Details"
		CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabControl1.ResumeLayout(False)
		Me.UltraTabPageControl1.ResumeLayout(False)
		CType(Me.StatusCombo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CompanyNameCombo, System.ComponentModel.ISupportInitialize).EndInit()

		End Sub
		Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Friend WithEvents Label3 As System.Windows.Forms.Label
		Friend WithEvents Description As Infragistics.Win.UltraWinEditors.UltraTextEditor
		Friend WithEvents DateAdded As System.Windows.Forms.Label
		Friend WithEvents Label9 As System.Windows.Forms.Label
		Friend WithEvents Label7 As System.Windows.Forms.Label
		Friend WithEvents Label2 As System.Windows.Forms.Label
		Friend WithEvents StatusCombo As Infragistics.Win.UltraWinGrid.UltraCombo
		Friend WithEvents CompanyNameCombo As Infragistics.Win.UltraWinGrid.UltraCombo
		Private components As System.ComponentModel.IContainer

		'NOTE: The following procedure is required by the Windows Form Designer
		'It can be modified using the Windows Form Designer. 
		'Do not modify it using the code editor.
		Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

#End Region

	End Class
End Namespace
