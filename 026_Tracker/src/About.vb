Namespace Tracker
''' <summary>
''' The About box opened from every "About Tracker ..." tool: the product name, its version and an OK button.
''' </summary>
Public Class About
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProductLabel As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents OKBtn As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The version comes from this assembly's metadata at run time, so the label matches the
        ' built assembly. It runs after InitializeComponent, which creates VersionLabel.
        VersionLabel.Text = "Version " & GetType(About).Assembly.GetName().Version.ToString()
    End Sub

    Private Sub InitializeComponent()
        Me.ProductLabel = New System.Windows.Forms.Label
        Me.VersionLabel = New System.Windows.Forms.Label
        Me.OKBtn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.ProductLabel.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ProductLabel.Location = New System.Drawing.Point(16, 16)
        Me.ProductLabel.Size = New System.Drawing.Size(320, 24)
        Me.ProductLabel.Text = App.MessageCaption
        Me.VersionLabel.Location = New System.Drawing.Point(16, 48)
        Me.VersionLabel.Size = New System.Drawing.Size(320, 20)
        Me.OKBtn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKBtn.Location = New System.Drawing.Point(260, 80)
        Me.OKBtn.Size = New System.Drawing.Size(76, 24)
        Me.OKBtn.Text = "&OK"
        Me.AcceptButton = Me.OKBtn
        Me.CancelButton = Me.OKBtn
        Me.ClientSize = New System.Drawing.Size(352, 116)
        Me.Controls.Add(Me.ProductLabel)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.OKBtn)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Tracker"
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
