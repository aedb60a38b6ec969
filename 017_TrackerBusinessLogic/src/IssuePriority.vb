' Retrieves, saves and deletes issue priority records by forwarding each call to the DataServ1Wse
' proxy when TypeOfConnection is "WS", or to a new IssuePriorityDB when it is "LAN".
' GetConnectionString on the inherited App must be true first. Otherwise, or for any other
' connection type, the functions return Nothing, or False for the delete. Only proxy errors are
' rewrapped as ApplicationException with HandleError's text.
Imports Tracker.Info
Imports Tracker.DataAccess
Imports TrackerWS

<Serializable()> _
Public Class IssuePriority
    Inherits App

    ''' <summary>
    '''  Returns selected issuepriority
    ''' </summary>
    ''' <param name="issuepriorityID" Type="Integer">
    '''  issuepriorityID
    ''' </param>
    ''' <returns>
    '''  Array of IssuePriorityInfo
    ''' </returns>
    Public Function GetIssuePriority(ByVal issuePriorityID As Integer) As IssuePriorityInfo()
        ' Looks up one priority by ID yet still returns an array, exactly as the back end supplies
        ' it.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetIssuePriority(issuePriorityID)
                    Catch e As Exception
                        ' The caught exception is reduced to HandleError's message; its type and
                        ' stack trace are not kept.
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim priorityDB As New IssuePriorityDB()
                    Return priorityDB.GetIssuePriority(issuePriorityID)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Returns issuepriorities
    ''' </summary>
    ''' <returns>
    '''  Array of issuepriorityInfo
    ''' </returns>
    Public Function GetIssuePriority() As IssuePriorityInfo()
        ' The parameterless overload lists all priorities: the proxy call is GetIssuePriorities,
        ' while the LAN path uses the parameterless IssuePriorityDB.GetIssuePriority.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetIssuePriorities()
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim priorityDB As New IssuePriorityDB()
                    Return priorityDB.GetIssuePriority()
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Saves issuepriority
    ''' </summary>
    ''' <Returns>
    '''  ID of item saved
    ''' </Returns>
    Public Function Save(ByVal issuePriority As IssuePriorityInfo) As Object
        ' Returns the back end's result as Object without conversion.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.SaveIssuePriority(issuePriority)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim priorityDB As New IssuePriorityDB()
                    Return priorityDB.Save(issuePriority)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Deletes issuepriority
    ''' </summary>
    ''' <param name="issuePriorityID" Type="Integer">
    '''  issuePriorityID
    ''' </param>
    ''' <returns>
    '''  True if item deleted correctly, false otherwise
    ''' </returns>
    Public Function DeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String) As Boolean
        ' changeStamp is handed unchanged to whichever back end deletes the record.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.DeleteIssuePriority(issuepriorityID, changeStamp)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim priorityDB As New IssuePriorityDB()
                    Return priorityDB.Delete(issuepriorityID, changeStamp)
                ' Reaching here returns False, the same value as a delete that a back end reports
                ' as failed.
                Case Else
            End Select
        Else
        End If

    End Function

End Class
