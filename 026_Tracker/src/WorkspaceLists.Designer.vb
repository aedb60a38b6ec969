Namespace Tracker
Partial Class WorkspaceLists
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'UserControl overrides dispose to clean up the component list.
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

    Friend WithEvents StatusCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CompanyNameCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Description As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DateAdded As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AddedBy As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ID As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents workspacesGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents SaveBtn As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DeleteBtn As Infragistics.Win.Misc.UltraButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Description", 0)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DateAdded", 1)
        Me.workspacesGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.StatusCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.CompanyNameCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.Description = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.DateAdded = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.AddedBy = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ID = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.SaveBtn = New Infragistics.Win.Misc.UltraButton
        Me.DeleteBtn = New Infragistics.Win.Misc.UltraButton
        CType(Me.workspacesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyNameCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'workspacesGrid
        '
        Me.workspacesGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UltraGridColumn1.Width = 190
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        Me.workspacesGrid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.workspacesGrid.Location = New System.Drawing.Point(8, 8)
        Me.workspacesGrid.Name = "workspacesGrid"
        Me.workspacesGrid.Size = New System.Drawing.Size(520, 148)
        Me.workspacesGrid.TabIndex = 0
        '
        'StatusCombo
        '
        Me.StatusCombo.DisplayMember = ""
        Me.StatusCombo.Location = New System.Drawing.Point(104, 240)
        Me.StatusCombo.Name = "StatusCombo"
        Me.StatusCombo.Size = New System.Drawing.Size(188, 21)
        Me.StatusCombo.TabIndex = 13
        Me.StatusCombo.ValueMember = ""
        '
        'CompanyNameCombo
        '
        Me.CompanyNameCombo.DisplayMember = ""
        Me.CompanyNameCombo.Location = New System.Drawing.Point(104, 176)
        Me.CompanyNameCombo.Name = "CompanyNameCombo"
        Me.CompanyNameCombo.Size = New System.Drawing.Size(260, 21)
        Me.CompanyNameCombo.TabIndex = 9
        Me.CompanyNameCombo.ValueMember = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Description:"
        '
        'Description
        '
        Me.Description.Location = New System.Drawing.Point(104, 208)
        Me.Description.Name = "Description"
        Me.Description.Size = New System.Drawing.Size(260, 21)
        Me.Description.TabIndex = 11
        '
        'DateAdded
        '
        Me.DateAdded.Location = New System.Drawing.Point(104, 272)
        Me.DateAdded.Name = "DateAdded"
        Me.DateAdded.Size = New System.Drawing.Size(284, 23)
        Me.DateAdded.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(24, 276)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Date Added:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(52, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Status:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Company Name:"
        '
        'AddedBy
        '
        Me.AddedBy.Location = New System.Drawing.Point(104, 300)
        Me.AddedBy.Name = "AddedBy"
        Me.AddedBy.Size = New System.Drawing.Size(284, 23)
        Me.AddedBy.TabIndex = 17
        Me.AddedBy.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(36, 304)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Added By:"
        Me.Label4.Visible = False
        '
        'ID
        '
        Me.ID.Location = New System.Drawing.Point(104, 328)
        Me.ID.Name = "ID"
        Me.ID.Size = New System.Drawing.Size(284, 23)
        Me.ID.TabIndex = 19
        Me.ID.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(72, 332)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 16)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "ID:"
        Me.Label6.Visible = False
        '
        'SaveBtn
        '
        Me.SaveBtn.Location = New System.Drawing.Point(404, 172)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(88, 23)
        Me.SaveBtn.TabIndex = 20
        Me.SaveBtn.Text = "Save Changes"
        '
        'DeleteBtn
        '
        Me.DeleteBtn.Location = New System.Drawing.Point(404, 204)
        Me.DeleteBtn.Name = "DeleteBtn"
        Me.DeleteBtn.Size = New System.Drawing.Size(88, 23)
        Me.DeleteBtn.TabIndex = 21
        Me.DeleteBtn.Text = "Delete"
        '
        'WorkspaceLists
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.DeleteBtn)
        Me.Controls.Add(Me.SaveBtn)
        Me.Controls.Add(Me.ID)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.AddedBy)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.StatusCombo)
        Me.Controls.Add(Me.CompanyNameCombo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Description)
        Me.Controls.Add(Me.DateAdded)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.workspacesGrid)
        Me.Name = "WorkspaceLists"
        Me.Size = New System.Drawing.Size(540, 364)
        CType(Me.workspacesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyNameCombo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
