' Ties a button's Click to a LookupCommand. Both text boxes are read at click time, so the command
' gets their current contents rather than values from construction.
Imports System.Windows.Forms

Public Class LookupAdapter

    Private m_cmd As LookupCommand
    Private m_txtFN As TextBox
    Private m_txtLN As TextBox

    Public Sub New(ByVal subject As Button, ByVal txtFirstName As TextBox, ByVal txtLastName As TextBox, ByVal cmd As LookupCommand)
        m_cmd = cmd
        m_txtFN = txtFirstName
        m_txtLN = txtLastName
        AddHandler subject.Click, AddressOf Handler_Click
    End Sub

    Private Sub Handler_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        m_cmd.Execute(m_txtFN.Text, m_txtLN.Text)
    End Sub
End Class
