' Fetches the dropdown entries for one workspace from whichever back end the inherited App state
' selects: the DataServ1Wse proxy from GetProxy when TypeOfConnection is "WS", or a new
' DropDownsDB when it is "LAN". Nothing is cached between calls.
Imports Tracker.Info
Imports Tracker.DataAccess
Imports TrackerWS

<Serializable()> _
Public Class Dropdowns
    Inherits App

    ''' <summary>
    '''  Returns selected Dropdowns in a Workspace
    ''' </summary>
    ''' <param name="WorkspaceID" Type="Integer">
    '''  Current WorkspaceID
    ''' </param>
    ''' <returns>
    '''  Array of DropdownsInfo
    ''' </returns>
    Public Function GetDropdowns(ByVal WorkspaceID As Integer) As DropDownsInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim ws As DataServ1Wse = GetProxy()
                    Try
                        Return ws.GetDropDowns(WorkspaceID)
                    Catch e As Exception
                        Throw New ApplicationException(HandleError(e))
                    End Try
                Case "LAN"
                    Dim dropDownsData As New DropDownsDB()
                    Return dropDownsData.GetDropDowns(WorkspaceID)
                ' Any other connection type, or a false GetConnectionString, leaves the function
                ' without a Return, so the caller gets Nothing.
                Case Else
            End Select
        Else
        End If

    End Function

End Class
