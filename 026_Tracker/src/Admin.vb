Namespace Tracker
''' <summary>
''' The Options dialog (Tools -> Options): one tab per administration page.
''' </summary>
Public Class Admin
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim tabs As New TabControl
        tabs.Dock = DockStyle.Fill
        ' Each page's Name is used as both the tab key and the caption. TabPages(page.Name) finds
        ' the tab that was just added by that key, and AutoScroll lets a page larger than the 640
        ' by 480 client area scroll inside its tab.
        For Each page As UserControl In New UserControl() {New ProductsAndModules, New WorkspaceLists, New IssuesLists, New SecurityRoles, New TestsAndTestResults, New ApplicationConfig, New Configuration}
            tabs.TabPages.Add(page.Name, page.Name)
            tabs.TabPages(page.Name).AutoScroll = True
            tabs.TabPages(page.Name).Controls.Add(page)
        Next
        Controls.Add(tabs)
        ClientSize = New Size(640, 480)
        Text = "Options"
    End Sub

End Class
End Namespace
