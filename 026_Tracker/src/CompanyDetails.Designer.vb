Namespace Tracker
Partial Class CompanyDetails
    Inherits baseForm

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
    Friend WithEvents State As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents City As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Address As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ZipCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BillToZipCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BillToState As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BillToCity As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BillToAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DateAdded As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CompanyName1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.DateAdded = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.BillToZipCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label2 = New System.Windows.Forms.Label
        Me.BillToState = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.BillToCity = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.BillToAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ZipCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.State = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.City = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Address = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.CompanyName1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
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
        Me.UltraTabControl1.Size = New System.Drawing.Size(654, 278)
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
        Me.UltraTabPageControl1.Controls.Add(Me.DateAdded)
        Me.UltraTabPageControl1.Controls.Add(Me.Label10)
        Me.UltraTabPageControl1.Controls.Add(Me.BillToZipCode)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.BillToState)
        Me.UltraTabPageControl1.Controls.Add(Me.BillToCity)
        Me.UltraTabPageControl1.Controls.Add(Me.BillToAddress)
        Me.UltraTabPageControl1.Controls.Add(Me.Label7)
        Me.UltraTabPageControl1.Controls.Add(Me.Label8)
        Me.UltraTabPageControl1.Controls.Add(Me.Label9)
        Me.UltraTabPageControl1.Controls.Add(Me.ZipCode)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.State)
        Me.UltraTabPageControl1.Controls.Add(Me.City)
        Me.UltraTabPageControl1.Controls.Add(Me.Address)
        Me.UltraTabPageControl1.Controls.Add(Me.CompanyName1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label6)
        Me.UltraTabPageControl1.Controls.Add(Me.Label5)
        Me.UltraTabPageControl1.Controls.Add(Me.Label4)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(650, 252)
        '
        'DateAdded
        '
        Me.DateAdded.Location = New System.Drawing.Point(104, 212)
        Me.DateAdded.Name = "DateAdded"
        Me.DateAdded.Size = New System.Drawing.Size(292, 23)
        Me.DateAdded.TabIndex = 44
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(32, 216)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 17)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "Date Added:"
        '
        'BillToZipCode
        '
        Me.BillToZipCode.Location = New System.Drawing.Point(428, 164)
        Me.BillToZipCode.Name = "BillToZipCode"
        Me.BillToZipCode.Size = New System.Drawing.Size(104, 22)
        Me.BillToZipCode.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(340, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 17)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Billing Zip Code:"
        '
        'BillToState
        '
        Me.BillToState.Location = New System.Drawing.Point(428, 132)
        Me.BillToState.Name = "BillToState"
        Me.BillToState.Size = New System.Drawing.Size(104, 22)
        Me.BillToState.TabIndex = 15
        '
        'BillToCity
        '
        Me.BillToCity.Location = New System.Drawing.Point(428, 100)
        Me.BillToCity.Name = "BillToCity"
        Me.BillToCity.Size = New System.Drawing.Size(200, 22)
        Me.BillToCity.TabIndex = 13
        '
        'BillToAddress
        '
        Me.BillToAddress.Location = New System.Drawing.Point(428, 52)
        Me.BillToAddress.Multiline = True
        Me.BillToAddress.Name = "BillToAddress"
        Me.BillToAddress.Size = New System.Drawing.Size(200, 40)
        Me.BillToAddress.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(358, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 17)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Billing State:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(365, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 17)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Billing City:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(344, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 17)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Billing Address:"
        '
        'ZipCode
        '
        Me.ZipCode.Location = New System.Drawing.Point(104, 164)
        Me.ZipCode.Name = "ZipCode"
        Me.ZipCode.Size = New System.Drawing.Size(104, 22)
        Me.ZipCode.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(47, 164)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Zip Code:"
        '
        'State
        '
        Me.State.Location = New System.Drawing.Point(104, 132)
        Me.State.Name = "State"
        Me.State.Size = New System.Drawing.Size(104, 22)
        Me.State.TabIndex = 7
        '
        'City
        '
        Me.City.Location = New System.Drawing.Point(104, 100)
        Me.City.Name = "City"
        Me.City.Size = New System.Drawing.Size(200, 22)
        Me.City.TabIndex = 5
        '
        'Address
        '
        Me.Address.Location = New System.Drawing.Point(104, 52)
        Me.Address.Multiline = True
        Me.Address.Name = "Address"
        Me.Address.Size = New System.Drawing.Size(200, 40)
        Me.Address.TabIndex = 3
        '
        'CompanyName1
        '
        Me.CompanyName1.Location = New System.Drawing.Point(104, 16)
        Me.CompanyName1.Name = "CompanyName1"
        Me.CompanyName1.Size = New System.Drawing.Size(524, 22)
        Me.CompanyName1.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(65, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "State:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(72, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "City:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(51, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 17)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Address:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Company Name:"
        '
        'CompanyDetails
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(654, 332)
        Me.Name = "CompanyDetails"
        Me.Text = "Company Details"
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.ToolbarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)

    End Sub

End Class
End Namespace
