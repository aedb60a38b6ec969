' Routes workspace status reads, saves and deletes to one of two back ends chosen at call time.
' Each method first calls the inherited GetConnectionString and, if it returns true, branches on
' TypeOfConnection: "WS" sends the call through the proxy from GetProxy, while "LAN" builds a new
' DataAccess.WorkspaceStatusDB for that single call. Only the "WS" branch catches exceptions,
' rewrapping them as ApplicationException with the message from Exceptions.HandleError, so "LAN"
' errors reach the caller as thrown.
Imports Tracker.Info

<System.Serializable()> Public Class WorkspaceStatus
    Inherits App

    ''' <summary>
    ''' Looks up by ID but still returns an array of WorkspaceStatusInfo, the same shape as the
    ''' parameterless overload.
    ''' </summary>
    Public Function GetWorkspaceStatus(ByVal workspaceStatusID As Integer) As WorkspaceStatusInfo()

        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetWorkspaceStatus(workspaceStatusID)
                    Catch ex As Exception
                        Throw (New ApplicationException(Exceptions.HandleError(ex)))
                    End Try
                Case "LAN"
                    Dim db As New DataAccess.WorkspaceStatusDB
                    Return db.GetWorkspaceStatus(workspaceStatusID)

            End Select
        Else
        End If

    End Function

    ''' <summary>
    ''' Fetches every status; on the proxy this call is named GetWorkspaceStatuses rather than being
    ''' an overload.
    ''' </summary>
    Public Function GetWorkspaceStatus() As WorkspaceStatusInfo()

        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetWorkspaceStatuses()
                    Catch ex As Exception
                        Throw (New ApplicationException(Exceptions.HandleError(ex)))
                    End Try
                Case "LAN"
                    Dim db As New DataAccess.WorkspaceStatusDB
                    Return db.GetWorkspaceStatus()

            End Select
        Else

        End If

    End Function

    ''' <summary>
    ''' With no declared return type this returns Object, holding whatever the chosen back end's
    ''' save returns.
    ''' </summary>
    Public Function Save(ByVal workspacestatus As WorkspaceStatusInfo)

        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return ws.SaveWorkspaceStatus(workspacestatus)
                    Catch ex As Exception
                        Throw (New ApplicationException(Exceptions.HandleError(ex)))
                    End Try
                Case "LAN"
                    Dim db As New DataAccess.WorkspaceStatusDB
                    Return db.Save(workspacestatus)

            End Select
        Else

        End If

    End Function

    ''' <summary>
    ''' The change stamp is passed unchanged to both back ends alongside the ID.
    ''' </summary>
    Public Function DeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String) As Boolean

        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return ws.DeleteWorkspaceStatus(workspacestatusID, changeStamp)
                    Catch ex As Exception
                        Throw (New ApplicationException(Exceptions.HandleError(ex)))
                    End Try
                Case "LAN"
                    Dim db As New DataAccess.WorkspaceStatusDB
                    Return db.Delete(workspacestatusID, changeStamp)

            End Select
        Else

        End If

    End Function


End Class
