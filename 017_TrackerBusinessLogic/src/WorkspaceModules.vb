' Fetches one or all workspace modules, saves them and deletes them, routing each call after
' GetConnectionString reloads settings. With "WS", a signed proxy from GetProxy makes the call,
' and any failure is published and then rethrown as ApplicationException with the full exception
' text as its message. With "LAN", a WorkspaceModulesDB created for the call does the work, and
' its exceptions pass through unchanged. Other connection types return Nothing from the getters
' and Save, and False from the delete.
Imports Tracker.Info
Imports Tracker.DataAccess

<Serializable()> _
Public Class WorkspaceModules
    Inherits App
    ''' <summary>
    ''' Both overloads return arrays. The single-ID one calls the singular service method
    ''' GetWorkspaceModule but the plural WorkspaceModulesDB.GetWorkspaceModules with the ID.
    ''' </summary>
    Public Overloads Function GetworkspaceModules(ByVal workspaceModuleID As Integer) As WorkspaceModulesInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetWorkspaceModule(workspaceModuleID)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objWorkspaceModulesDB As New Tracker.DataAccess.WorkspaceModulesDB
                    Return objWorkspaceModulesDB.GetWorkspaceModules(workspaceModuleID)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function

    ''' <summary>
    ''' The wrapped ApplicationException is built from text only, with no InnerException set, so
    ''' only the original exception's string survives to the caller.
    ''' </summary>
    Public Overloads Function GetworkspaceModules() As WorkspaceModulesInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetWorkspaceModules()
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objWorkspaceModulesDB As New Tracker.DataAccess.WorkspaceModulesDB
                    Return objWorkspaceModulesDB.GetWorkspaceModules()
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function

    ''' <summary>
    ''' Returns Object because no type is declared; the value is whatever SaveWorkspaceModule or
    ''' WorkspaceModulesDB.Save returns.
    ''' </summary>
    Public Shadows Function Save(ByVal workspaceModule As WorkspaceModulesInfo)
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.SaveWorkspaceModule(workspaceModule)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objWorkspaceModulesDB As New Tracker.DataAccess.WorkspaceModulesDB
                    Return objWorkspaceModulesDB.Save(workspaceModule)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else

        End If
    End Function

    ''' <summary>
    ''' The changeStamp is forwarded untouched to both paths. The Boolean result comes from the
    ''' delete itself, or is False if no branch ran.
    ''' </summary>
    Public Function DeleteWorkspaceModules(ByVal workspaceModuleID As Integer, ByVal changeStamp As String) As Boolean
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.DeleteWorkspaceModule(workspaceModuleID, changeStamp)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objWorkspaceModulesDB As New Tracker.DataAccess.WorkspaceModulesDB
                    Return objWorkspaceModulesDB.Delete(workspaceModuleID, changeStamp)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else

        End If
    End Function

End Class
