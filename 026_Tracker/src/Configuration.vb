Namespace Tracker
''' <summary>
''' Placeholder page; a docked label fills it with a notice.
''' </summary>
Public Class Configuration

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

End Class
End Namespace
