' Fetches, saves and deletes issue attachment records, lists all of them, and filters them by
' workspace or by issue. Each request goes either to the DataServ1Wse proxy ("WS") or to a new
' IssueAttachmentsDB ("LAN"), as TypeOfConnection on the inherited App decides. Each method first
' checks GetConnectionString and shares no state with the others, so they may be called in any
' order. Proxy failures are rethrown as ApplicationException carrying HandleError's text; data
' layer failures propagate as thrown.
Imports Tracker.Info
Imports Tracker.DataAccess
Imports TrackerWS

<Serializable()> _
Public Class IssueAttachments
    Inherits App

    ''' <summary>
    '''  Returns selected issueattachment
    ''' </summary>
    ''' <param name="issueattachmentID" Type="Integer">
    '''  issueattachmentID
    ''' </param>
    ''' <returns>
    '''  Array of IssueAttachmentInfo
    ''' </returns>
    Public Function GetIssueAttachment(ByVal issueattachmentID As Integer) As IssueAttachmentsInfo()
        ' The result is an array even for a single ID; Nothing comes back when GetConnectionString
        ' is false.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetIssueAttachment(issueattachmentID)
                    Catch e As Exception
                        ' The original exception is not chained as InnerException; callers see
                        ' only the message HandleError returns.
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim issueAttachmentDB As New IssueAttachmentsDB()
                    ' The LAN path reaches a single record through the
                    ' IssueAttachmentsDB.GetIssueAttachments overload that takes an ID, while the
                    ' proxy exposes GetIssueAttachment.
                    Return issueAttachmentDB.GetIssueAttachments(issueattachmentID)
                ' An unmatched TypeOfConnection returns Nothing, not an empty array, so callers
                ' iterating the result should check for Nothing first.
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Returns issueattachments
    ''' </summary>
    ''' <returns>
    '''  Array of issueattachmentInfo
    ''' </returns>
    Public Function GetIssueAttachments() As IssueAttachmentsInfo()
        ' Takes no filter and returns every attachment the chosen back end reports.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetIssueAttachments()
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim issueAttachmentDB As New IssueAttachmentsDB()
                    Return issueAttachmentDB.GetIssueAttachments()
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Returns issueattachments filtered by WorkspaceID
    ''' </summary>
    ''' <returns>
    '''  Array of issueattachmentInfo
    ''' </returns>
    Public Function GetIssueAttachmentsByWorkspace(ByVal workspaceID As Integer) As IssueAttachmentsInfo()
        ' The workspaceID is handed unchanged to the back end, which does the filtering; nothing
        ' is checked here.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetIssueAttachmentsByWorkspace(workspaceID)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim issueAttachmentDB As New IssueAttachmentsDB()
                    Return issueAttachmentDB.GetIssueAttachmentsByWorkspace(workspaceID)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Returns issueattachments filtered by IssueID
    ''' </summary>
    ''' <returns>
    '''  Array of issueattachmentInfo
    ''' </returns>
    Public Function GetIssueAttachmentsByIssue(ByVal issueID As Integer) As IssueAttachmentsInfo()
        ' Same routing as the workspace filter, keyed by issueID instead.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetIssueAttachmentsByIssue(issueID)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim issueAttachmentDB As New IssueAttachmentsDB()
                    Return issueAttachmentDB.GetIssueAttachmentsByIssue(issueID)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Saves issueattachment
    ''' </summary>
    ''' <Returns>
    '''  ID of item saved
    ''' </Returns>
    Public Function Save(ByVal issueAttachment As IssueAttachmentsInfo) As Object
        ' The returned Object is whatever the chosen back end hands back for the saved attachment,
        ' with no conversion.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.SaveIssueAttachment(issueAttachment)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim issueAttachmentDB As New IssueAttachmentsDB()
                    Return issueAttachmentDB.Save(issueAttachment)
                Case Else
            End Select
        Else
        End If

    End Function

    ''' <summary>
    '''  Deletes issueattachment
    ''' </summary>
    ''' <param name="issueattachmentID" Type="Integer">
    '''  issueattachmentID
    ''' </param>
    ''' <returns>
    '''  True if item deleted correctly, false otherwise
    ''' </returns>
    Public Function DeleteIssueAttachment(ByVal issueattachmentID As Integer, ByVal changeStamp As String) As Boolean
        ' changeStamp passes through unchanged, and a False result covers both a failure reported
        ' by a back end and the case where no back end was reached.
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.DeleteIssueAttachment(issueattachmentID, changeStamp)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim issueAttachmentDB As New IssueAttachmentsDB()
                    ' The data layer method is named Delete, whereas the proxy call is
                    ' DeleteIssueAttachment.
                    Return issueAttachmentDB.Delete(issueattachmentID, changeStamp)
                Case Else
            End Select
        Else
        End If

    End Function

End Class
