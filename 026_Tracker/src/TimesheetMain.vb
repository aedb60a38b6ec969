' Fills the form with a new TimesheetControl and, on each activation, has the MDI parent activate
' the node named by the form's Tag.
Namespace Tracker
Public Class TimesheetMain
    Inherits System.Windows.Forms.Form

    Private Sub TimesheetMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oCtrl As TimesheetControl = New TimesheetControl()

        With Me
            .Controls.Clear()
            .Controls.Add(oCtrl)
            oCtrl.Dock = DockStyle.Fill
        End With

    End Sub

    Private Sub TimesheetMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' The cast fails unless this form is an MDI child of a MainForm.
        CType(Me.MdiParent, MainForm).ActivateNode(CStr(Me.Tag))
    End Sub

End Class
End Namespace
