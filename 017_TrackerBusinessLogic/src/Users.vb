' Looks up, lists, saves and deletes users, sending each call either to the web service through a
' signed proxy or to a new UsersDB. The choice depends on TypeOfConnection from the freshly
' reloaded settings. A user lookup takes a numeric type code that is converted to a UserTypeList
' member name before either path sees it. Service errors are published and wrapped in
' ApplicationException, while LAN errors are not wrapped.
Imports Tracker.Info
Imports Tracker.DataAccess

<Serializable()> _
Public Class Users
    Inherits App


    ''' <summary>
    ''' The lookup calls the service's GetUser but UsersDB.GetUsers on the LAN; the parameterless
    ''' overload calls that same GetUsers with no arguments.
    ''' </summary>
    Public Overloads Function GetUserByType(ByVal UserType As String, ByVal ID As Integer) As UsersInfo()
        If GetConnectionString Then
            Dim myEnumType As Type = GetType(UserTypeList)
            ' Convert.ToInt32 parses the code, so "1" gives 1, and Enum.GetName returns the member
            ' name for 1, or Nothing if UserTypeList has none. A non-numeric code throws
            ' FormatException before the branch is chosen.
            Dim val As String = System.Enum.GetName(myEnumType, Convert.ToInt32(UserType))
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetUser(val, ID)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objUsersDB As New Tracker.DataAccess.UsersDB
                    Return objUsersDB.GetUsers(val, ID)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If

    End Function


    Public Overloads Function GetUsers() As UsersInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetUsers()
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objUsersDB As New Tracker.DataAccess.UsersDB
                    Return objUsersDB.GetUsers()
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else

        End If

    End Function


    ''' <summary>
    ''' Shadows any inherited member named Save. With no declared type it returns Object, and
    ''' Nothing when no branch returns.
    ''' </summary>
    Public Shadows Function Save(ByVal user As UsersInfo)
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.SaveUser(user)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objUsersDB As New Tracker.DataAccess.UsersDB
                    Return objUsersDB.Save(user)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function


    ''' <summary>
    ''' Returns the Boolean default False when the connection type is neither "WS" nor "LAN".
    ''' </summary>
    Public Function DeleteUser(ByVal userID As Integer, ByVal changeStamp As String) As Boolean
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.DeleteUser(userID, changeStamp)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objUsersDB As New Tracker.DataAccess.UsersDB
                    Return objUsersDB.Delete(userID, changeStamp)
                    'exception connection string not configured in Appconfig file
                Case Else

            End Select
        Else

        End If
    End Function

End Class
