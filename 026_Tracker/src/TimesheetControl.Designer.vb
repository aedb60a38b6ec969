Namespace Tracker
Partial Public Class TimesheetControl
    Inherits System.Windows.Forms.UserControl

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

    Friend WithEvents TimesheetsGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TimesheetsGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        CType(Me.TimesheetsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimesheetsGrid
        '
        appearance1.BackColor = System.Drawing.Color.White
        Me.TimesheetsGrid.DisplayLayout.Appearance = appearance1
        Me.TimesheetsGrid.DisplayLayout.AutoFitColumns = True
        Me.TimesheetsGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.TimesheetsGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.TimesheetsGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.TimesheetsGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.TimesheetsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TimesheetsGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimesheetsGrid.Location = New System.Drawing.Point(0, 0)
        Me.TimesheetsGrid.Name = "TimesheetsGrid"
        Me.TimesheetsGrid.Size = New System.Drawing.Size(580, 396)
        Me.TimesheetsGrid.TabIndex = 1
        '
        'TimesheetControl
        '
        Me.Controls.Add(Me.TimesheetsGrid)
        Me.Name = "TimesheetControl"
        Me.Size = New System.Drawing.Size(580, 396)
        CType(Me.TimesheetsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
