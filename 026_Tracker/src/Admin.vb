Namespace Tracker
''' <summary>
''' The Options dialog (Tools -> Options): a list of the administration pages on the left, the chosen page on the
''' right.
''' </summary>
Public Class Admin
    Inherits System.Windows.Forms.Form

    Friend WithEvents PagesList As System.Windows.Forms.ListBox
    Friend WithEvents PagePanel As System.Windows.Forms.Panel
    Friend WithEvents CloseBtn As System.Windows.Forms.Button

    Private ReadOnly _pages() As System.Windows.Forms.UserControl = {New ProductsAndModules, New WorkspaceLists, New IssuesLists, New SecurityRoles, New TestsAndTestResults, New ApplicationConfig, New Configuration}
    Private ReadOnly _titles() As String = {"Products and Modules", "Workspaces", "Issues Lists", "Security Roles", "Tests and Test Results", "Application Config", "Configuration"}

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        PagesList.Items.AddRange(_titles)
        PagesList.SelectedIndex = 0
    End Sub

    Private Sub PagesList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PagesList.SelectedIndexChanged
        PagePanel.Controls.Clear()
        If PagesList.SelectedIndex < 0 Then Exit Sub
        _pages(PagesList.SelectedIndex).Dock = System.Windows.Forms.DockStyle.Fill
        PagePanel.Controls.Add(_pages(PagesList.SelectedIndex))
    End Sub

    Private Sub InitializeComponent()
        Me.PagesList = New System.Windows.Forms.ListBox
        Me.PagePanel = New System.Windows.Forms.Panel
        Me.CloseBtn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.PagesList.Location = New System.Drawing.Point(8, 8)
        Me.PagesList.Size = New System.Drawing.Size(160, 372)
        Me.PagePanel.Location = New System.Drawing.Point(176, 8)
        Me.PagePanel.Size = New System.Drawing.Size(500, 372)
        Me.CloseBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseBtn.Location = New System.Drawing.Point(600, 388)
        Me.CloseBtn.Size = New System.Drawing.Size(76, 24)
        Me.CloseBtn.Text = "&Close"
        Me.CancelButton = Me.CloseBtn
        Me.ClientSize = New System.Drawing.Size(684, 420)
        Me.Controls.Add(Me.PagesList)
        Me.Controls.Add(Me.PagePanel)
        Me.Controls.Add(Me.CloseBtn)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Admin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
