Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Namespace Tracker
Partial Class ProductsAndModules
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents AddNewBtn As UltraButton
    Friend WithEvents WorkspacesCombo As UltraCombo
    Friend WithEvents ModulesGrid As UltraGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.AddNewBtn = New Infragistics.Win.Misc.UltraButton
        Me.WorkspacesCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ModulesGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.WorkspacesCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModulesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AddNewBtn
        '
        Me.AddNewBtn.Location = New System.Drawing.Point(316, 60)
        Me.AddNewBtn.Name = "AddNewBtn"
        Me.AddNewBtn.Size = New System.Drawing.Size(76, 24)
        Me.AddNewBtn.TabIndex = 6
        Me.AddNewBtn.Text = "Add New"
        '
        'WorkspacesCombo
        '
        Me.WorkspacesCombo.DisplayMember = ""
        Me.WorkspacesCombo.Location = New System.Drawing.Point(124, 24)
        Me.WorkspacesCombo.Name = "WorkspacesCombo"
        Me.WorkspacesCombo.Size = New System.Drawing.Size(184, 22)
        Me.WorkspacesCombo.TabIndex = 5
        Me.WorkspacesCombo.ValueMember = ""
        '
        'ModulesGrid
        '
        Me.ModulesGrid.DisplayLayout.AutoFitColumns = True
        Me.ModulesGrid.Location = New System.Drawing.Point(12, 60)
        Me.ModulesGrid.Name = "ModulesGrid"
        Me.ModulesGrid.Size = New System.Drawing.Size(292, 352)
        Me.ModulesGrid.TabIndex = 4
        Me.ModulesGrid.Text = "Products for selected Workspace"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Select Workspace:"
        '
        'ProductsAndModules
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AddNewBtn)
        Me.Controls.Add(Me.WorkspacesCombo)
        Me.Controls.Add(Me.ModulesGrid)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ProductsAndModules"
        Me.Size = New System.Drawing.Size(512, 444)
        CType(Me.WorkspacesCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModulesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    
End Class
End Namespace
