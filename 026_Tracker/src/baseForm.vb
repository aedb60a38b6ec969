Option Strict On
Namespace Tracker
Public Class baseForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

  
    ''' <summary>
    ''' The Handles clause here already wires overrides, so overrides need no Handles clause of
    ''' their own.
    ''' </summary>
    Protected Overridable Sub ToolbarMain_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolbarMain.ToolClick

    End Sub
End Class
End Namespace
