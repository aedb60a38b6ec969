Namespace Tracker
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserDetails
    Inherits baseForm

#Region " Windows Form Designer generated code "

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
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents RoleCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CompanyNameCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents HotContact As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Password As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents EmailAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LastName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents FirstName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DateAdded As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim CompanyID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyID", 0)
        Dim CompanyName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyName", 1)
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim CompanyID1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyID", 0)
        Dim CompanyName1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyName", 1)
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.RoleCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.CompanyNameCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.HotContact = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.Password = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.EmailAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LastName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.FirstName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.DateAdded = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.RoleCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyNameCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 54)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.Size = New System.Drawing.Size(484, 292)
        Me.UltraTabControl1.TabPageMargins.ForceSerialization = True
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Details"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.Controls.SetChildIndex(Me.UltraTabPageControl1, 0)
        Me.ToolbarMain.MenuSettings.ForceSerialization = True
        Me.ToolbarMain.ToolbarSettings.ForceSerialization = True
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.RoleCombo)
        Me.UltraTabPageControl1.Controls.Add(Me.CompanyNameCombo)
        Me.UltraTabPageControl1.Controls.Add(Me.HotContact)
        Me.UltraTabPageControl1.Controls.Add(Me.Password)
        Me.UltraTabPageControl1.Controls.Add(Me.EmailAddress)
        Me.UltraTabPageControl1.Controls.Add(Me.LastName)
        Me.UltraTabPageControl1.Controls.Add(Me.FirstName)
        Me.UltraTabPageControl1.Controls.Add(Me.DateAdded)
        Me.UltraTabPageControl1.Controls.Add(Me.Label9)
        Me.UltraTabPageControl1.Controls.Add(Me.Label7)
        Me.UltraTabPageControl1.Controls.Add(Me.Label6)
        Me.UltraTabPageControl1.Controls.Add(Me.Label5)
        Me.UltraTabPageControl1.Controls.Add(Me.Label4)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(480, 266)
        '
        'RoleCombo
        '
        UltraGridBand1.ColHeadersVisible = False
        UltraGridBand1.Columns.Add(CompanyID)
        UltraGridBand1.Columns.Add(CompanyName)
        Me.RoleCombo.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.RoleCombo.DisplayMember = ""
        Me.RoleCombo.Location = New System.Drawing.Point(104, 164)
        Me.RoleCombo.Name = "RoleCombo"
        Me.RoleCombo.Size = New System.Drawing.Size(124, 22)
        Me.RoleCombo.TabIndex = 26
        Me.RoleCombo.ValueMember = ""
        '
        'CompanyNameCombo
        '
        UltraGridBand2.ColHeadersVisible = False
        UltraGridBand2.Columns.Add(CompanyID1)
        UltraGridBand2.Columns.Add(CompanyName1)
        Me.CompanyNameCombo.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.CompanyNameCombo.DisplayMember = ""
        Me.CompanyNameCombo.Location = New System.Drawing.Point(104, 8)
        Me.CompanyNameCombo.Name = "CompanyNameCombo"
        Me.CompanyNameCombo.Size = New System.Drawing.Size(360, 22)
        Me.CompanyNameCombo.TabIndex = 16
        Me.CompanyNameCombo.ValueMember = ""
        '
        'HotContact
        '
        Me.HotContact.Location = New System.Drawing.Point(108, 196)
        Me.HotContact.Name = "HotContact"
        Me.HotContact.TabIndex = 27
        Me.HotContact.Text = "Hot Contact"
        '
        'Password
        '
        Me.Password.Location = New System.Drawing.Point(104, 136)
        Me.Password.Name = "Password"
        Me.Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Password.Size = New System.Drawing.Size(200, 22)
        Me.Password.TabIndex = 24
        '
        'EmailAddress
        '
        Me.EmailAddress.Location = New System.Drawing.Point(104, 104)
        Me.EmailAddress.Name = "EmailAddress"
        Me.EmailAddress.Size = New System.Drawing.Size(200, 22)
        Me.EmailAddress.TabIndex = 22
        '
        'LastName
        '
        Me.LastName.Location = New System.Drawing.Point(104, 72)
        Me.LastName.Name = "LastName"
        Me.LastName.Size = New System.Drawing.Size(200, 22)
        Me.LastName.TabIndex = 20
        '
        'FirstName
        '
        Me.FirstName.Location = New System.Drawing.Point(104, 40)
        Me.FirstName.Name = "FirstName"
        Me.FirstName.Size = New System.Drawing.Size(200, 22)
        Me.FirstName.TabIndex = 18
        '
        'DateAdded
        '
        Me.DateAdded.Location = New System.Drawing.Point(108, 232)
        Me.DateAdded.Name = "DateAdded"
        Me.DateAdded.Size = New System.Drawing.Size(292, 23)
        Me.DateAdded.TabIndex = 29
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(36, 236)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 17)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Date Added:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(68, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 17)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Role:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(44, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 17)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Password:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Email Address:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(40, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 17)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Last Name:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 17)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "First Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 17)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Company Name:"
        '
        'UserDetails
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(484, 346)
        Me.Name = "UserDetails"
        Me.Text = "Contact Details"
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.RoleCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyNameCombo, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

End Class
End Namespace
