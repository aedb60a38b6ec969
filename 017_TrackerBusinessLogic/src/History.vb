' Reads, saves and deletes history records by routing each call to one of two back ends chosen by
' inherited App state: the DataServ1Wse proxy from GetProxy when TypeOfConnection is "WS", or a
' freshly built HistoryDB when it is "LAN". Every method repeats the same shape and first requires
' GetConnectionString to be true. No method keeps anything for another, so they can be called in
' any order. Only the proxy branch catches exceptions, rethrowing them as ApplicationException
' with the text HandleError builds; HistoryDB exceptions reach the caller unchanged.
Imports Tracker.Info
Imports Tracker.DataAccess
Imports TrackerWS

''' <summary>
''' Declares no fields of its own, so any state it carries comes from App.
''' </summary>
<Serializable()> _
Public Class History
    Inherits App

    ''' <summary>
    '''  Returns selected history item
    ''' </summary>
    ''' <param name="historyID" Type="Integer">
    '''  historyID
    ''' </param>
    ''' <returns>
    '''  Array of HistoryInfo
    ''' </returns>
    Public Function GetHistory(ByVal historyID As Integer) As HistoryInfo()
        ' GetConnectionString must be true before either back end is touched; when it is false the
        ' function ends without a Return and yields Nothing.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetHistory(historyID)
                    Catch e As Exception
                        ' Only the text from HandleError is carried forward; the caught exception
                        ' is not attached as InnerException, so its stack trace stops here.
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim historyData As New HistoryDB()
                    Return historyData.GetHistory(historyID)
                ' An unrecognised TypeOfConnection also falls through to End Function and returns
                ' Nothing rather than raising an error.
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Returns selected history item by UserID
    ''' </summary>
    ''' <param name="UserID" Type="Integer">
    '''  UserID
    ''' </param>
    ''' <returns>
    '''  Array of HistoryInfo
    ''' </returns>
    Public Function GetHistoryByUser(ByVal UserID As Integer) As HistoryInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetHistoryByUser(UserID)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim historyData As New HistoryDB()
                    ' For example, with TypeOfConnection "LAN", GetHistoryByUser(7) returns
                    ' exactly what HistoryDB.GetHistoryByUser(7) returns, with no filtering or
                    ' conversion here.
                    Return historyData.GetHistoryByUser(UserID)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Returns selected history item by IssueID
    ''' </summary>
    ''' <param name="IssueID" Type="Integer">
    '''  IssueID
    ''' </param>
    ''' <returns>
    '''  Array of HistoryInfo
    ''' </returns>
    Public Function GetHistoryByIssue(ByVal IssueID As Integer) As HistoryInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetHistoryByIssue(IssueID)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim historyData As New HistoryDB()
                    ' Same pattern keyed by issue: the ID is passed unchanged to the back end,
                    ' which decides which records match.
                    Return historyData.GetHistoryByIssue(IssueID)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Returns selected history item by WorkspaceID
    ''' </summary>
    ''' <param name="WorkspaceID" Type="Integer">
    '''  WorkspaceID
    ''' </param>
    ''' <returns>
    '''  Array of HistoryInfo
    ''' </returns>
    Public Function GetHistoryByWorkspace(ByVal WorkspaceID As Integer) As HistoryInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetHistoryByWorkspace(WorkspaceID)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim historyData As New HistoryDB()
                    ' A new HistoryDB is created for each call, so no data layer object is shared
                    ' between methods.
                    Return historyData.GetHistoryByWorkspace(WorkspaceID)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Saves history item
    ''' </summary>
    ''' <Returns>
    '''  New HistoryID of item saved
    ''' </Returns>
    Public Function Save(ByVal history As HistoryInfo) As Object
        ' Returned as Object straight from the back end, so callers must convert the value
        ' themselves before using it as an ID.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.SaveHistory(history)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim historyData As New HistoryDB()
                    ' The LAN path calls HistoryDB.Save, while the proxy names the same operation
                    ' SaveHistory.
                    Return historyData.Save(history)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Deletes history item
    ''' </summary>
    ''' <param name="historyID" Type="Integer">
    '''  historyID
    ''' </param>
    ''' <returns>
    '''  True if itemes deleted correctly, false otherwise
    ''' </returns>
    Public Function DeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String) As Boolean
        ' changeStamp is forwarded untouched to both back ends; this layer does not inspect it.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.DeleteHistory(historyID, changeStamp)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim historyData As New HistoryDB()
                    Return historyData.Delete(historyID, changeStamp)
                ' Falling through here returns Boolean's default False, so the same value comes
                ' back whether a back end reported failure or none was reached.
                Case Else
            End Select
        Else
        End If

    End Function

End Class
