Imports Microsoft.ApplicationBlocks.ExceptionManagement

Namespace Tracker
Public Class Exceptions
    ''' <summary>
    ''' Publishes the exception through ExceptionManager, then returns its full text for display.
    ''' </summary>
    Public Shared Function HandleError(ByVal ex As Exception) As String

        ' Exception Manager Class Call
        ExceptionManager.Publish(ex)
        Return ex.ToString

    End Function
End Class
End Namespace
