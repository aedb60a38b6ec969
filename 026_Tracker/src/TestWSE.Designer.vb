Namespace Tracker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestWSE
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents pg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Button2 = New System.Windows.Forms.Button
        Me.pg = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(76, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Location = New System.Drawing.Point(12, 148)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(340, 340)
        Me.UltraGrid1.TabIndex = 1
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.Location = New System.Drawing.Point(160, 112)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(100, 21)
        Me.UltraTextEditor1.TabIndex = 2
        Me.UltraTextEditor1.Text = "UltraTextEditor1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(312, 32)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Button2"
        '
        'pg
        '
        Me.pg.Location = New System.Drawing.Point(60, 512)
        Me.pg.Name = "pg"
        Me.pg.Size = New System.Drawing.Size(292, 23)
        Me.pg.TabIndex = 4
        Me.pg.Text = "[Formatted]"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(528, 116)
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Add issues"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(532, 164)
        Me.Button4.Name = "Button4"
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Add Attachments"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(528, 212)
        Me.Button5.Name = "Button5"
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "Add Time"
        '
        'TestWSE
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(820, 554)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.pg)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.UltraTextEditor1)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "TestWSE"
        Me.Text = "TestWSE"
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
