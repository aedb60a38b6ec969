<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEmployeeInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ShowSalaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.tabctrlEmployeeInfo = New System.Windows.Forms.TabControl()
		Me.tabpgContactInfo = New System.Windows.Forms.TabPage()
		Me.txtCellPhone = New System.Windows.Forms.TextBox()
		Me.txtEmail = New System.Windows.Forms.TextBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.tabpgHomeAddress = New System.Windows.Forms.TabPage()
		Me.txtZipcode = New System.Windows.Forms.TextBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.txtState = New System.Windows.Forms.TextBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.txtStreet2 = New System.Windows.Forms.TextBox()
		Me.txtCity = New System.Windows.Forms.TextBox()
		Me.txtStreet1 = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.txtBTServer = New System.Windows.Forms.TextBox()
		Me.txtEmployeeCreated = New System.Windows.Forms.TextBox()
		Me.txtEmployeeNow = New System.Windows.Forms.TextBox()
		Me.tabctrlEmployeeInfo.SuspendLayout()
		Me.tabpgContactInfo.SuspendLayout()
		Me.tabpgHomeAddress.SuspendLayout()
		Me.SuspendLayout()
		'
		'FileToolStripMenuItem
		'
		Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowSalaryToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
		Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
		Me.FileToolStripMenuItem.Size = New System.Drawing.Size(32, 19)
		Me.FileToolStripMenuItem.Text = "&File"
		'
		'ShowSalaryToolStripMenuItem
		'
		Me.ShowSalaryToolStripMenuItem.Name = "ShowSalaryToolStripMenuItem"
		Me.ShowSalaryToolStripMenuItem.Size = New System.Drawing.Size(181, 24)
		Me.ShowSalaryToolStripMenuItem.Text = "Show Salary"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(178, 6)
		'
		'ExitToolStripMenuItem
		'
		Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
		Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(181, 24)
		Me.ExitToolStripMenuItem.Text = "E&xit"
		'
		'tabctrlEmployeeInfo
		'
		Me.tabctrlEmployeeInfo.Controls.Add(Me.tabpgContactInfo)
		Me.tabctrlEmployeeInfo.Controls.Add(Me.tabpgHomeAddress)
		Me.tabctrlEmployeeInfo.Location = New System.Drawing.Point(24, 173)
		Me.tabctrlEmployeeInfo.Name = "tabctrlEmployeeInfo"
		Me.tabctrlEmployeeInfo.SelectedIndex = 0
		Me.tabctrlEmployeeInfo.Size = New System.Drawing.Size(707, 324)
		Me.tabctrlEmployeeInfo.TabIndex = 5
		Me.tabctrlEmployeeInfo.TabStop = False
		'
		'tabpgContactInfo
		'
		Me.tabpgContactInfo.Controls.Add(Me.txtCellPhone)
		Me.tabpgContactInfo.Controls.Add(Me.txtEmail)
		Me.tabpgContactInfo.Controls.Add(Me.Label4)
		Me.tabpgContactInfo.Controls.Add(Me.Label3)
		Me.tabpgContactInfo.Location = New System.Drawing.Point(4, 29)
		Me.tabpgContactInfo.Name = "tabpgContactInfo"
		Me.tabpgContactInfo.Padding = New System.Windows.Forms.Padding(3)
		Me.tabpgContactInfo.Size = New System.Drawing.Size(699, 291)
		Me.tabpgContactInfo.TabIndex = 0
		Me.tabpgContactInfo.Text = "Contact Info"
		'
		'txtCellPhone
		'
		Me.txtCellPhone.Location = New System.Drawing.Point(106, 84)
		Me.txtCellPhone.Name = "txtCellPhone"
		Me.txtCellPhone.ReadOnly = True
		Me.txtCellPhone.Size = New System.Drawing.Size(438, 26)
		Me.txtCellPhone.TabIndex = 3
		'
		'txtEmail
		'
		Me.txtEmail.Location = New System.Drawing.Point(106, 36)
		Me.txtEmail.Name = "txtEmail"
		Me.txtEmail.ReadOnly = True
		Me.txtEmail.Size = New System.Drawing.Size(438, 26)
		Me.txtEmail.TabIndex = 1
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(32, 87)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(39, 20)
		Me.Label4.TabIndex = 2
		Me.Label4.Text = "Cell:"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(32, 39)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(52, 20)
		Me.Label3.TabIndex = 0
		Me.Label3.Text = "Email:"
		'
		'tabpgHomeAddress
		'
		Me.tabpgHomeAddress.Controls.Add(Me.txtZipcode)
		Me.tabpgHomeAddress.Controls.Add(Me.Label8)
		Me.tabpgHomeAddress.Controls.Add(Me.txtState)
		Me.tabpgHomeAddress.Controls.Add(Me.Label7)
		Me.tabpgHomeAddress.Controls.Add(Me.txtStreet2)
		Me.tabpgHomeAddress.Controls.Add(Me.txtCity)
		Me.tabpgHomeAddress.Controls.Add(Me.txtStreet1)
		Me.tabpgHomeAddress.Controls.Add(Me.Label5)
		Me.tabpgHomeAddress.Controls.Add(Me.Label6)
		Me.tabpgHomeAddress.Location = New System.Drawing.Point(4, 29)
		Me.tabpgHomeAddress.Name = "tabpgHomeAddress"
		Me.tabpgHomeAddress.Padding = New System.Windows.Forms.Padding(3)
		Me.tabpgHomeAddress.Size = New System.Drawing.Size(699, 291)
		Me.tabpgHomeAddress.TabIndex = 1
		Me.tabpgHomeAddress.Text = "Home Address"
		'
		'txtZipcode
		'
		Me.txtZipcode.Location = New System.Drawing.Point(104, 225)
		Me.txtZipcode.Name = "txtZipcode"
		Me.txtZipcode.ReadOnly = True
		Me.txtZipcode.Size = New System.Drawing.Size(164, 26)
		Me.txtZipcode.TabIndex = 8
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(30, 228)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(35, 20)
		Me.Label8.TabIndex = 7
		Me.Label8.Text = "Zip:"
		'
		'txtState
		'
		Me.txtState.Location = New System.Drawing.Point(104, 177)
		Me.txtState.Name = "txtState"
		Me.txtState.ReadOnly = True
		Me.txtState.Size = New System.Drawing.Size(164, 26)
		Me.txtState.TabIndex = 6
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(30, 180)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(52, 20)
		Me.Label7.TabIndex = 5
		Me.Label7.Text = "State:"
		'
		'txtStreet2
		'
		Me.txtStreet2.Location = New System.Drawing.Point(104, 74)
		Me.txtStreet2.Name = "txtStreet2"
		Me.txtStreet2.ReadOnly = True
		Me.txtStreet2.Size = New System.Drawing.Size(438, 26)
		Me.txtStreet2.TabIndex = 2
		'
		'txtCity
		'
		Me.txtCity.Location = New System.Drawing.Point(104, 128)
		Me.txtCity.Name = "txtCity"
		Me.txtCity.ReadOnly = True
		Me.txtCity.Size = New System.Drawing.Size(438, 26)
		Me.txtCity.TabIndex = 4
		'
		'txtStreet1
		'
		Me.txtStreet1.Location = New System.Drawing.Point(104, 37)
		Me.txtStreet1.Name = "txtStreet1"
		Me.txtStreet1.ReadOnly = True
		Me.txtStreet1.Size = New System.Drawing.Size(438, 26)
		Me.txtStreet1.TabIndex = 1
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(30, 131)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(39, 20)
		Me.Label5.TabIndex = 3
		Me.Label5.Text = "City:"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(30, 40)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(57, 20)
		Me.Label6.TabIndex = 0
		Me.Label6.Text = "Street:"
		'
		'txtBTServer
		'
		Me.txtBTServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtBTServer.Location = New System.Drawing.Point(24, 13)
		Me.txtBTServer.Name = "txtBTServer"
		Me.txtBTServer.ReadOnly = True
		Me.txtBTServer.Size = New System.Drawing.Size(707, 26)
		Me.txtBTServer.TabIndex = 6
		Me.txtBTServer.TabStop = False
		'
		'txtEmployeeCreated
		'
		Me.txtEmployeeCreated.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEmployeeCreated.Location = New System.Drawing.Point(24, 55)
		Me.txtEmployeeCreated.Name = "txtEmployeeCreated"
		Me.txtEmployeeCreated.ReadOnly = True
		Me.txtEmployeeCreated.Size = New System.Drawing.Size(707, 26)
		Me.txtEmployeeCreated.TabIndex = 7
		Me.txtEmployeeCreated.TabStop = False
		'
		'txtEmployeeNow
		'
		Me.txtEmployeeNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEmployeeNow.Location = New System.Drawing.Point(24, 95)
		Me.txtEmployeeNow.Name = "txtEmployeeNow"
		Me.txtEmployeeNow.ReadOnly = True
		Me.txtEmployeeNow.Size = New System.Drawing.Size(707, 26)
		Me.txtEmployeeNow.TabIndex = 8
		Me.txtEmployeeNow.TabStop = False
		'
		'FormEmployeeInfo
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
		Me.ClientSize = New System.Drawing.Size(757, 522)
		Me.Controls.Add(Me.txtEmployeeNow)
		Me.Controls.Add(Me.txtEmployeeCreated)
		Me.Controls.Add(Me.txtBTServer)
		Me.Controls.Add(Me.tabctrlEmployeeInfo)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.MinimizeBox = False
		Me.Name = "FormEmployeeInfo"
		Me.tabctrlEmployeeInfo.ResumeLayout(False)
		Me.tabpgContactInfo.ResumeLayout(False)
		Me.tabpgContactInfo.PerformLayout()
		Me.tabpgHomeAddress.ResumeLayout(False)
		Me.tabpgHomeAddress.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ShowSalaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents tabctrlEmployeeInfo As System.Windows.Forms.TabControl
	Friend WithEvents tabpgContactInfo As System.Windows.Forms.TabPage
	Friend WithEvents tabpgHomeAddress As System.Windows.Forms.TabPage
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCellPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtStreet1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtStreet2 As System.Windows.Forms.TextBox
    Friend WithEvents txtZipcode As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBTServer As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeeCreated As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeeNow As System.Windows.Forms.TextBox
End Class
