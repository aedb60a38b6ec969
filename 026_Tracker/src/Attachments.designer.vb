Namespace Tracker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Attachments
    Inherits Tracker.baseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents FilePath As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FileName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DateAdded As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents AddedBy As System.Windows.Forms.Label
    Friend WithEvents BrowseBtn As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.FilePath = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.FileName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.DateAdded = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.AddedBy = New System.Windows.Forms.Label
        Me.BrowseBtn = New Infragistics.Win.Misc.UltraButton
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 54)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.Size = New System.Drawing.Size(484, 182)
        Me.UltraTabControl1.TabPageMargins.ForceSerialization = True
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Details"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.Controls.SetChildIndex(Me.UltraTabPageControl1, 0)
        '
        'ToolbarMain
        '
        Me.ToolbarMain.MenuSettings.ForceSerialization = True
        Me.ToolbarMain.ToolbarSettings.ForceSerialization = True
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.FilePath)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.FileName)
        Me.UltraTabPageControl1.Controls.Add(Me.Label11)
        Me.UltraTabPageControl1.Controls.Add(Me.Label9)
        Me.UltraTabPageControl1.Controls.Add(Me.DateAdded)
        Me.UltraTabPageControl1.Controls.Add(Me.Label12)
        Me.UltraTabPageControl1.Controls.Add(Me.AddedBy)
        Me.UltraTabPageControl1.Controls.Add(Me.BrowseBtn)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(480, 156)
        '
        'FilePath
        '
        Me.FilePath.Location = New System.Drawing.Point(88, 52)
        Me.FilePath.Name = "FilePath"
        Me.FilePath.Size = New System.Drawing.Size(288, 22)
        Me.FilePath.TabIndex = 192
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 190
        Me.Label1.Text = "File Path:"
        '
        'FileName
        '
        Me.FileName.Location = New System.Drawing.Point(88, 16)
        Me.FileName.Name = "FileName"
        Me.FileName.Size = New System.Drawing.Size(356, 22)
        Me.FileName.TabIndex = 189
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(24, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 17)
        Me.Label11.TabIndex = 187
        Me.Label11.Text = "Added By:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 17)
        Me.Label9.TabIndex = 184
        Me.Label9.Text = "Date Added:"
        '
        'DateAdded
        '
        Me.DateAdded.Location = New System.Drawing.Point(88, 88)
        Me.DateAdded.Name = "DateAdded"
        Me.DateAdded.Size = New System.Drawing.Size(292, 23)
        Me.DateAdded.TabIndex = 185
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 17)
        Me.Label12.TabIndex = 186
        Me.Label12.Text = "Description:"
        '
        'AddedBy
        '
        Me.AddedBy.Location = New System.Drawing.Point(88, 120)
        Me.AddedBy.Name = "AddedBy"
        Me.AddedBy.Size = New System.Drawing.Size(292, 23)
        Me.AddedBy.TabIndex = 188
        '
        'BrowseBtn
        '
        Me.BrowseBtn.Location = New System.Drawing.Point(380, 48)
        Me.BrowseBtn.Name = "BrowseBtn"
        Me.BrowseBtn.Size = New System.Drawing.Size(75, 23)
        Me.BrowseBtn.TabIndex = 191
        Me.BrowseBtn.Text = "Browse ..."
        '
        'ofd
        '
        '
        'Attachments
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(484, 236)
        Me.Name = "Attachments"
        Me.Text = "Attachment Details"
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)

    End Sub

End Class
End Namespace
