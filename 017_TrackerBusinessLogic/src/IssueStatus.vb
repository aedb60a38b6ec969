' Retrieves, saves and deletes issue status records by forwarding each call to the DataServ1Wse
' proxy when TypeOfConnection is "WS", or to a new IssueStatusDB when it is "LAN". Each method
' first requires GetConnectionString on the inherited App to be true and keeps nothing between
' calls. Proxy exceptions are rethrown as ApplicationException with HandleError's text;
' IssueStatusDB exceptions are not caught.
Imports Tracker.Info
Imports Tracker.DataAccess
Imports TrackerWS

<Serializable()> _
Public Class IssueStatus
    Inherits App

    ''' <summary>
    '''  Returns selected issueStatus
    ''' </summary>
    ''' <param name="issueStatusID" Type="Integer">
    '''  issueStatusID
    ''' </param>
    ''' <returns>
    '''  Array of IssueStatusInfo
    ''' </returns>
    Public Function GetIssueStatus(ByVal issueStatusID As Integer) As IssueStatusInfo()
        ' A single ID still yields an array, returned exactly as the back end produces it.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetIssueStatus(issueStatusID)
                    Catch e As Exception
                        ' Only HandleError's message survives; the original exception is not
                        ' passed on as InnerException.
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim statusDB As New IssueStatusDB()
                    Return statusDB.GetIssueStatus(issueStatusID)
                ' An unknown connection type falls through and the function returns Nothing.
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Returns issuestatuses
    ''' </summary>
    ''' <returns>
    '''  Array of issueStatusInfo
    ''' </returns>
    Public Function GetIssueStatus() As IssueStatusInfo()
        ' The parameterless overload lists every status; the proxy names this call
        ' GetIssueStatuses, while the LAN path uses the parameterless
        ' IssueStatusDB.GetIssueStatus.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetIssueStatuses()
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim statusDB As New IssueStatusDB()
                    Return statusDB.GetIssueStatus()
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Saves issueStatus
    ''' </summary>
    ''' <Returns>
    '''  True if item saved correctly, false otherwise
    ''' </Returns>
    Public Function Save(ByVal issueStatus As IssueStatusInfo) As Object
        ' Returns the chosen back end's result as Object, unconverted, so callers decide how to
        ' read it.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.SaveIssueStatus(issueStatus)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim statusDB As New IssueStatusDB()
                    Return statusDB.Save(issueStatus)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Deletes issueStatus
    ''' </summary>
    ''' <param name="issueStatusID" Type="Integer">
    '''  issueStatusID
    ''' </param>
    ''' <returns>
    '''  True if item deleted correctly, false otherwise
    ''' </returns>
    Public Function DeleteIssueStatus(ByVal issueStatusID As Integer, ByVal changeStamp As String) As Boolean
        ' changeStamp is passed unchanged to the back end; a False result can also mean no back
        ' end was reached.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.DeleteIssueStatus(issueStatusID, changeStamp)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim statusDB As New IssueStatusDB()
                    Return statusDB.Delete(issueStatusID, changeStamp)
                Case Else
            End Select
        Else
        End If

    End Function

End Class
