' Reads, saves and deletes roles through either a web-service proxy or a new RolesDB, selected by
' TypeOfConnection once GetConnectionString has reloaded the settings file. Only the web-service
' branches wrap errors, publishing them and rethrowing an ApplicationException that carries the
' full exception text. A connection type other than "WS" or "LAN" leaves each method without a
' Return, so callers get Nothing or False.
Imports Tracker.Info
Imports Tracker.DataAccess


<Serializable()> _
Public Class Roles
    Inherits App

    ''' <summary>
    ''' The single-ID overload calls the service's GetRole but RolesDB.GetRoles(roleID) on the LAN,
    ''' and both yield an array.
    ''' </summary>
    Public Overloads Function GetRoles(ByVal roleID As Integer) As RolesInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    ' A new proxy per call means the token and signature are rebuilt each time
                    ' from the EmailAddress and Password just reloaded.
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetRole(roleID)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objRolesDB As New Tracker.DataAccess.RolesDB
                    Return objRolesDB.GetRoles(roleID)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function

    Public Overloads Function GetRoles() As RolesInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetRoles()
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objRolesDB As New Tracker.DataAccess.RolesDB
                    Return objRolesDB.GetRoles()
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else

        End If
    End Function


    ''' <summary>
    ''' Declared Overloads with no return type, so the result is Object: the SaveRole or
    ''' RolesDB.Save result as returned, or Nothing.
    ''' </summary>
    Public Overloads Function Save(ByVal role As RolesInfo)
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.SaveRole(role)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objRolesDB As New Tracker.DataAccess.RolesDB
                    Return objRolesDB.Save(role)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function


    ''' <summary>
    ''' GetConnectionString is read again here, so a settings file changed between calls takes
    ''' effect on the next delete.
    ''' </summary>
    Public Function DeleteRole(ByVal roleID As Integer, ByVal changeStamp As String) As Boolean
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.DeleteRole(roleID, changeStamp)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objRolesDB As New Tracker.DataAccess.RolesDB
                    Return objRolesDB.Delete(roleID, changeStamp)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else

        End If
    End Function

End Class
