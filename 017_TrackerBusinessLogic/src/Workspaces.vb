' Lists, fetches by type, saves and deletes workspaces, routing each call after
' GetConnectionString reloads settings: "WS" goes through a signed proxy from GetProxy, and "LAN"
' through a new WorkspacesDB. The other web-service branches publish failures and rethrow them as
' ApplicationException. The typed lookup, however, calls the service without a Try, so its errors
' reach the caller as thrown and unpublished. Unknown connection types make the methods return
' Nothing or False.
Imports Tracker.Info
Imports Tracker.DataAccess

<Serializable()> _
Public Class Workspaces
    Inherits App


    Public Overloads Function GetWorkspaces(ByVal workspaceType As String, ByVal ID As Integer) As WorkspacesInfo()
        If GetConnectionString Then
            ' workspaceType is a numeric string mapped to a WorkspaceTypeList member name; for
            ' example, "3" becomes the name of the member valued 3, or Nothing if there is none.
            ' Both paths receive the name.
            Dim myEnumType As Type = GetType(WorkspaceTypeList)
            Dim val As String = System.Enum.GetName(myEnumType, Convert.ToInt32(workspaceType))
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    ' Unlike the other service calls in this class, this one has no Try, so its
                    ' exceptions are neither published nor wrapped.
                    Return objProxyWS.GetWorkspace(val, ID)
                Case "LAN"
                    Dim objWorkspacesDB As New Tracker.DataAccess.WorkspacesDB
                    Return objWorkspacesDB.GetWorkspaces(val, ID)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else

        End If
    End Function

    Public Overloads Function GetWorkspaces() As WorkspacesInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetWorkspaces()
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objWorkspacesDB As New Tracker.DataAccess.WorkspacesDB
                    Return objWorkspacesDB.GetWorkspaces()
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else

        End If
    End Function


    ''' <summary>
    ''' Returns Object from SaveWorkspace or WorkspacesDB.Save, or Nothing when the connection type
    ''' matches neither case.
    ''' </summary>
    Public Shadows Function Save(ByVal workspace As WorkspacesInfo)
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.SaveWorkspace(workspace)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objWorkspacesDB As New Tracker.DataAccess.WorkspacesDB
                    Return objWorkspacesDB.Save(workspace)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function

    ''' <summary>
    ''' False comes back either from the delete itself or when neither case matched.
    ''' </summary>
    Public Function DeleteWorkspace(ByVal workspaceID As Integer, ByVal changeStamp As String) As Boolean
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.DeleteWorkspace(workspaceID, changeStamp)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objWorkspacesDB As New Tracker.DataAccess.WorkspacesDB
                    Return objWorkspacesDB.Delete(workspaceID, changeStamp)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else

        End If
    End Function

End Class
