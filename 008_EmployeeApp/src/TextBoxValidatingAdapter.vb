' Runs a ValidatingCommand on the box's current text whenever the box validates, and blocks
' leaving the box when the command returns False.
Imports System.Windows.Forms

Public Class TextBoxValidatingAdapter

    Private m_cmd As ValidatingCommand
    Private m_txt As TextBox

    Public Sub New(ByVal subject As TextBox, ByVal cmd As ValidatingCommand)
        m_cmd = cmd
        m_txt = subject
        AddHandler subject.Validating, AddressOf Handler_Validating
    End Sub

    Private Sub Handler_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim s As String = m_txt.Text
        Dim bOK As Boolean = m_cmd.Execute(s)
        ' With default form validation settings, setting Cancel to True keeps focus in the box, so
        ' a command rejecting "" stops the user leaving it blank.
        e.Cancel = Not bOK
    End Sub

End Class
