Namespace Tracker
Partial Class Login
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Password As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Email As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CancelBtn As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OKBtn As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DataServiceOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents LANLabel As System.Windows.Forms.Label
    Friend WithEvents WSLabel As System.Windows.Forms.Label
    Friend WithEvents LANLocation As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents WSLocation As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents MoreBtn As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraInkProvider1 As Infragistics.Win.Ink.UltraInkProvider
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Login))
        Dim Appearance1 As New Infragistics.Win.Appearance
        Dim ValueListItem1 As New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As New Infragistics.Win.ValueListItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.CancelBtn = New Infragistics.Win.Misc.UltraButton
        Me.OKBtn = New Infragistics.Win.Misc.UltraButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Password = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.Email = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.DataServiceOptionSet = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.LANLabel = New System.Windows.Forms.Label
        Me.WSLabel = New System.Windows.Forms.Label
        Me.LANLocation = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.WSLocation = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.MoreBtn = New Infragistics.Win.Misc.UltraButton
        Me.UltraInkProvider1 = New Infragistics.Win.Ink.UltraInkProvider(Me.components)
        CType(Me.Password, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Email, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataServiceOptionSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LANLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WSLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraInkProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 36)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'CancelBtn
        '
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(364, 36)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(76, 24)
        Me.CancelBtn.TabIndex = 10
        Me.CancelBtn.Text = "&Cancel"
        '
        'OKBtn
        '
        Me.OKBtn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKBtn.Location = New System.Drawing.Point(364, 8)
        Me.OKBtn.Name = "OKBtn"
        Me.OKBtn.Size = New System.Drawing.Size(76, 24)
        Me.OKBtn.TabIndex = 9
        Me.OKBtn.Text = "&OK"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(68, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "&Password:"
        '
        'Password
        '
        Me.Password.Location = New System.Drawing.Point(148, 48)
        Me.Password.Name = "Password"
        Me.Password.Size = New System.Drawing.Size(204, 22)
        Me.Password.TabIndex = 3
        Me.Password.PasswordChar = "*"c
        Me.Password.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(68, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Email Address:"
        '
        'Email
        '
        Me.Email.Location = New System.Drawing.Point(148, 16)
        Me.Email.Name = "Email"
        Me.Email.Size = New System.Drawing.Size(204, 22)
        Me.Email.TabIndex = 1
        Me.Email.Text = "trackeradmin@tracker.example"
        '
        'DataServiceOptionSet
        '
        Me.DataServiceOptionSet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.DataServiceOptionSet.ItemAppearance = Appearance1
        ValueListItem1.DataValue = "WS"
        ValueListItem1.DisplayText = "Use XML Web Service"
        ValueListItem2.DataValue = "LAN"
        ValueListItem2.DisplayText = "Use LAN (SQL Server direct)"
        Me.DataServiceOptionSet.Items.Add(ValueListItem1)
        Me.DataServiceOptionSet.Items.Add(ValueListItem2)
        Me.DataServiceOptionSet.ItemSpacingVertical = 60
        Me.DataServiceOptionSet.Location = New System.Drawing.Point(40, 88)
        Me.DataServiceOptionSet.Name = "DataServiceOptionSet"
        Me.DataServiceOptionSet.Size = New System.Drawing.Size(384, 180)
        Me.DataServiceOptionSet.TabIndex = 4
        '
        'LANLabel
        '
        Me.LANLabel.Enabled = False
        Me.LANLabel.Location = New System.Drawing.Point(64, 212)
        Me.LANLabel.Name = "LANLabel"
        Me.LANLabel.Size = New System.Drawing.Size(240, 16)
        Me.LANLabel.TabIndex = 7
        Me.LANLabel.Text = "SQL Server Name (ex: BobServer or 203.0.113.5)"
        '
        'WSLabel
        '
        Me.WSLabel.Enabled = False
        Me.WSLabel.Location = New System.Drawing.Point(64, 136)
        Me.WSLabel.Name = "WSLabel"
        Me.WSLabel.Size = New System.Drawing.Size(272, 16)
        Me.WSLabel.TabIndex = 5
        Me.WSLabel.Text = "Web Service Server Name (ex: http//myservername)"
        '
        'LANLocation
        '
        Me.LANLocation.Enabled = False
        Me.LANLocation.Location = New System.Drawing.Point(92, 232)
        Me.LANLocation.Name = "LANLocation"
        Me.LANLocation.Size = New System.Drawing.Size(328, 22)
        Me.LANLocation.TabIndex = 8
        '
        'WSLocation
        '
        Me.WSLocation.Enabled = False
        Me.WSLocation.Location = New System.Drawing.Point(92, 156)
        Me.WSLocation.Name = "WSLocation"
        Me.WSLocation.Size = New System.Drawing.Size(328, 22)
        Me.WSLocation.TabIndex = 6
        Me.WSLocation.Text = "http://server.example/webservices/trackerws/dataserv.asmx"
        '
        'MoreBtn
        '
        Me.MoreBtn.Location = New System.Drawing.Point(364, 64)
        Me.MoreBtn.Name = "MoreBtn"
        Me.MoreBtn.Size = New System.Drawing.Size(76, 24)
        Me.MoreBtn.TabIndex = 11
        Me.MoreBtn.Text = "<< &Less"
        '
        'UltraInkProvider1
        '
        Me.UltraInkProvider1.ContainingControl = Me
        '
        'Login
        '
        Me.AcceptButton = Me.OKBtn
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(446, 276)
        Me.Controls.Add(Me.MoreBtn)
        Me.Controls.Add(Me.LANLabel)
        Me.Controls.Add(Me.WSLabel)
        Me.Controls.Add(Me.LANLocation)
        Me.Controls.Add(Me.WSLocation)
        Me.Controls.Add(Me.DataServiceOptionSet)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.OKBtn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Password)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Email)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tracker Login"
        CType(Me.Password, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Email, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataServiceOptionSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LANLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WSLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraInkProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
