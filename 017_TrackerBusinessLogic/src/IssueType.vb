' Routes issue-type reads, saves and deletes to either a web service or a local data-access class,
' chosen by TypeOfConnection after GetConnectionString reloads the settings file. In web-service
' mode each call gets a fresh signed proxy from GetProxy. Any service failure is published and
' rethrown as an ApplicationException whose message is the full exception text. In LAN mode the
' data-access object is created per call, and its exceptions pass through unwrapped. When the
' settings name neither mode, each method falls off its end and returns its type's default.
Imports Tracker.Info
Imports Tracker.DataAccess

<Serializable()> _
Public Class IssueType
    Inherits App

    ''' <summary>
    ''' Returns an array even for a single ID; this overload calls the service's singular
    ''' GetIssueType, while the parameterless one calls GetIssueTypes.
    ''' </summary>
    Public Overloads Function GetIssueType(ByVal issuetypeID As Integer) As IssueTypeInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetIssueType(issuetypeID)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objIssueTypeDB As New Tracker.DataAccess.IssueTypeDB
                    Return objIssueTypeDB.GetIssueType(issuetypeID)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function


    Public Overloads Function GetIssueType() As IssueTypeInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetIssueTypes()
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objIssueTypeDB As New Tracker.DataAccess.IssueTypeDB
                    Return objIssueTypeDB.GetIssueType()
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If


    End Function


    ''' <summary>
    ''' No return type is declared, so it returns Object: whatever the service or IssueTypeDB.Save
    ''' yields, or Nothing when no branch returns.
    ''' </summary>
    Public Shadows Function Save(ByVal issueType As IssueTypeInfo)
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.SaveIssueType(issueType)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objIssueTypeDB As New Tracker.DataAccess.IssueTypeDB
                    Return objIssueTypeDB.Save(issueType)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function

    ''' <summary>
    ''' The change stamp is forwarded unchanged to both paths. If no branch returns, the Boolean
    ''' default False comes back, which looks the same as a False result from the delete itself.
    ''' </summary>
    Public Function DeleteIssueType(ByVal issueTypeID As Integer, ByVal changeStamp As String) As Boolean
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.DeleteIssueType(issueTypeID, changeStamp)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objIssueTypeDB As New Tracker.DataAccess.IssueTypeDB
                    Return objIssueTypeDB.Delete(issueTypeID, changeStamp)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function
End Class
