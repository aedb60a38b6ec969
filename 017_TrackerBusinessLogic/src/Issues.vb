Imports Tracker.Info
Imports Tracker.DataAccess
Imports TrackerWS

<Serializable()> _
Public Class Issues
    Inherits App

    ''' <summary>
    '''  Returns selected issue
    ''' </summary>
    ''' <param name="IssueType" Type="String">
    '''  String value of the type of issue
    ''' </param>
    ''' <param name="ID" Type="Integer">
    '''  ID
    ''' </param>
    ''' <returns>
    '''  Array of IssueInfo
    ''' </returns>
    Public Function GetIssuesByType(ByVal IssueType As String, ByVal ID As Integer) As IssuesInfo()
        ' The conversion below runs before TypeOfConnection is tested, so bad input throws even
        ' when no path is taken.
        If GetConnectionString Then
            'Convert the string to type
            Dim enumType As Type = GetType(IssuesTypeList)
            ' IssueType must hold the enum's number as text, e.g. "2" becomes the IssuesTypeList
            ' member name for 2. Non-numeric text throws FormatException, Nothing converts to 0,
            ' and a number with no member gives Nothing, which is still sent on.
            Dim issueTypeName As String = [Enum].GetName(enumType, Convert.ToInt32(IssueType))

            Select Case TypeOfConnection
                Case "WS"
                    ' Unlike the other calls in this file, the web service calls in
                    ' GetIssuesByType and GetIssues have no Try, so service errors reach the
                    ' caller unwrapped.
                    Dim ws As DataServ1Wse = GetProxy()
                    Return ws.GetIssue(issueTypeName, ID)
                Case "LAN"
                    Dim issueDB As New IssuesDB()
                    Return issueDB.GetIssues(issueTypeName, ID)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Returns issues
    ''' </summary>
    ''' <returns>
    '''  Array of IssuesInfo
    ''' </returns>
    Public Function GetIssues() As IssuesInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    ' Service errors here are not wrapped either.
                    Return ws.GetIssues()
                Case "LAN"
                    Dim issueDB As New IssuesDB()
                    Return issueDB.GetIssues()
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Saves issue
    ''' </summary>
    ''' <Returns>
    '''  True if item saved correctly, false otherwise
    ''' </Returns>
    Public Function Save(ByVal issue As IssuesInfo) As Object
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.SaveIssue(issue)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim issueDB As New IssuesDB()
                    Return issueDB.Save(issue)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Deletes issue
    ''' </summary>
    ''' <param name="issueID" Type="Integer">
    '''  issueID
    ''' </param>
    ''' <returns>
    '''  True if item deleted correctly, false otherwise
    ''' </returns>
    Public Function DeleteIssue(ByVal issueID As Integer, ByVal changeStamp As String) As Boolean
        ' Returns False when no path matches, which callers cannot tell apart from an unsuccessful
        ' delete.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.DeleteIssue(issueID, changeStamp)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim issueDB As New IssuesDB()
                    Return issueDB.Delete(issueID, changeStamp)
                Case Else
            End Select
        Else
        End If

    End Function

End Class
