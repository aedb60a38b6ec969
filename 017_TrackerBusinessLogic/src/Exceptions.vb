' Publishes an exception through the exception manager and returns its full text.
Imports Microsoft.ApplicationBlocks.ExceptionManagement

Public Class Exceptions
    Public Shared Function HandleError(ByVal ex As Exception) As String
        ExceptionManager.Publish(ex)
        Return ex.ToString

    End Function

End Class
