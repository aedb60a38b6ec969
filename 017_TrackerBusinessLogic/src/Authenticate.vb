Imports Tracker.Info
Imports Tracker.DataAccess
Imports Microsoft.Web.Services.Security

''' <summary>
''' Logs a user in before AppConfig.dat exists: the login form passes the connection type and the
''' server or service location itself. "WS" asks the web service at location (a URL), "LAN" the
''' database that the host's "cn" setting names.
''' </summary>
Public Class Authenticate

    ''' <summary>
    ''' Returns the matching users, none when the e-mail and password match no user, or Nothing
    ''' when the type is neither "WS" nor "LAN".
    ''' </summary>
    Public Function AuthenticateUser(ByVal type As String, ByVal email As String, ByVal password As String, ByVal location As String) As UsersInfo()
        Dim users() As UsersInfo
        Select Case type
            Case "WS"
                Dim objProxyWS As New TrackerWS.DataServ1Wse
                Dim token As New UsernameToken(email, password, PasswordOption.SendHashed)
                objProxyWS.Url = location
                objProxyWS.RequestSoapContext.Security.Tokens.Add(token)
                objProxyWS.RequestSoapContext.Security.Elements.Add(New Signature(token))
                Try
                    users = objProxyWS.AuthenticateUser(email, password)
                Catch ex As Exception
                    Throw New ApplicationException(Exceptions.HandleError(ex))
                End Try
            Case "LAN"
                Dim objUsersDB As New Tracker.DataAccess.UsersDB
                users = objUsersDB.AuthenticateUsers(email, password)
            Case Else
                Return Nothing
        End Select
        Return users
    End Function

    ''' <summary>
    ''' Opens and closes a connection to the Tracker database on server, with the rest of the
    ''' host's "cn" setting. False when it cannot be opened.
    ''' </summary>
    Public Function TestSQLServerConnection(ByVal server As String) As Boolean
        Dim builder As New System.Data.SqlClient.SqlConnectionStringBuilder(ConnectionSettings.cnString)
        builder.DataSource = server
        Dim cn As New System.Data.SqlClient.SqlConnection(builder.ConnectionString)
        Try
            cn.Open()
            Return True
        Catch ex As System.Data.SqlClient.SqlException
            HandleError(ex)
            Return False
        Finally
            cn.Dispose()
        End Try
    End Function

End Class
