' Routes menu item clicks to the parameterless Execute. ToggleMenuItemAdapter alternates between
' two commands, running cmd, then othercmd, then cmd again, so neither may be a command whose
' parameterless Execute throws.
Imports System.Windows.Forms

Public Class MenuItemAdapter

    Private m_cmd As Command

    Public Sub New(ByVal subject As ToolStripMenuItem, ByVal cmd As Command)
        m_cmd = cmd
        AddHandler subject.Click, AddressOf Handler_Click
    End Sub

    Private Sub Handler_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        m_cmd.Execute()
    End Sub


End Class

Public Class ToggleMenuItemAdapter

    Private m_cmd As Command
    Private m_othercmd As Command

    Public Sub New(ByVal subject As ToolStripMenuItem, ByVal cmd As Command, ByVal othercmd As Command)
        m_cmd = cmd
        m_othercmd = othercmd
        AddHandler subject.Click, AddressOf Handler_Click
    End Sub

    Private Sub Handler_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The swap follows execution, so if Execute throws, the pair stays unswapped and the same
        ' command runs on the next click.
        m_cmd.Execute()

        ' swap command objects.
        Dim temp As Command = m_cmd
        m_cmd = m_othercmd
        m_othercmd = temp
    End Sub

End Class
