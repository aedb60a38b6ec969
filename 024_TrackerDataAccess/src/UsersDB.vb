Imports System.Data.SqlClient
Imports System.XML
Imports System.Text
Imports Tracker.Info

''' <summary>
''' Data access for user records: each method opens its own connection through SqlHelper with the
''' shared connection string, and each reader is closed after its rows are copied into UsersInfo
''' objects.
''' </summary>
Public Class UsersDB

    ''' <summary>
    ''' Removes one user through the users_Del procedure, passing the change stamp as UTF-8 bytes
    ''' rather than as text.
    ''' </summary>
    Public Function Delete(ByVal usersID As Integer, ByVal changeStamp As String) As Boolean
        Dim myEncoder As New System.Text.UTF8Encoding()
        ' The string is encoded character by character, so a stamp such as "AB" becomes the two
        ' bytes 65 and 66; an empty stamp gives an empty array.
        Dim stampBytes As Byte() = myEncoder.GetBytes(changeStamp)

        SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, "users_Del", usersID, stampBytes)
        ' The result is True whenever the call returns; a database error surfaces as an exception
        ' instead of False.
        Return True
    End Function

    '-----------------get Users based on Issues Type---------------------
    Public Function GetUsers(ByVal UserType As String, ByVal ID As Integer) As UsersInfo()

        Dim dr As SqlDataReader
        ' Matching ignores case and surrounding spaces, so " Company " selects the company query;
        ' a Nothing type fails here because ToLower is called on it.
        Select Case UserType.ToLower.Trim()
            Case "id"
                dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Users_Sel_ByID", ID)
            Case "company"
                dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Users_Sel_ByCompany", ID)
            Case "workspace"
                dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Users_Sel_ByWorkspace", ID)
            ' An unknown type raises before any reader is opened, so nothing is left to close.
            Case Else
                Throw New ApplicationException("Issue type not found")
        End Select
        Dim als As New ArrayList
        Dim us As UsersInfo
        ' The same ID is passed positionally to whichever procedure was chosen, and every returned
        ' row becomes one UsersInfo; no rows give an empty array.
        While dr.Read()
            us = New UsersInfo()
            ' IIf evaluates both branches and then picks one, so a NULL UserID takes the "0" text,
            ' which converts to the integer 0.
            us.UserID = CType(IIf(IsDBNull(dr("UserID")), "0", dr("UserID")), Integer)
            ' A NULL CompanyID falls back to an empty string, which cannot convert to Integer, so
            ' this column must hold a value for the row to load.
            us.CompanyID = CType(IIf(IsDBNull(dr("CompanyID")), "", dr("CompanyID")), Integer)
            us.FirstName = CType(IIf(IsDBNull(dr("FirstName")), "", dr("FirstName")), String)
            us.LastName = CType(IIf(IsDBNull(dr("LastName")), "", dr("LastName")), String)
            us.Email = CType(IIf(IsDBNull(dr("Email")), "", dr("Email")), String)
            us.Password = CType(IIf(IsDBNull(dr("Password")), "", dr("Password")), String)
            ' A NULL DateAdded likewise falls back to an empty string that cannot convert to Date.
            us.DateAdded = CType(IIf(IsDBNull(dr("DateAdded")), "", dr("DateAdded")), Date)
            us.RoleID = CType(IIf(IsDBNull(dr("RoleID")), "0", dr("RoleID")), Integer)
            us.HotContact = CType(IIf(IsDBNull(dr("HotContact")), "0", dr("HotContact")), Integer)

            ' ChangeStamp is assigned without an explicit conversion and relies on late-bound
            ' conversion to the field's type.
            us.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
            als.Add(us)
        End While
        dr.Close()
        ' ToArray with the element type builds a typed UsersInfo array from the untyped list, and
        ' CType then exposes it as UsersInfo().
        Return CType(als.ToArray(GetType(UsersInfo)), UsersInfo())
    End Function
    '----------------------------------------------------------------------

    Public Function GetUsers() As UsersInfo()
        ' Loads every user through Users_Sel, with no parameters.
        Dim dr As SqlDataReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "Users_Sel")
        Dim als As New ArrayList
        Dim us As UsersInfo
        While dr.Read()
            us = New UsersInfo()

            ' Unlike the filtered lookup, NULL UserID and RoleID fall back to an empty string
            ' here, so those columns must be filled.
            us.UserID = CType(IIf(IsDBNull(dr("UserID")), "", dr("UserID")), Integer)
            us.CompanyID = CType(IIf(IsDBNull(dr("CompanyID")), "", dr("CompanyID")), Integer)
            us.FirstName = CType(IIf(IsDBNull(dr("FirstName")), "", dr("FirstName")), String)
            us.LastName = CType(IIf(IsDBNull(dr("LastName")), "", dr("LastName")), String)
            us.Email = CType(IIf(IsDBNull(dr("Email")), "", dr("Email")), String)
            us.Password = CType(IIf(IsDBNull(dr("Password")), "", dr("Password")), String)
            ' A NULL date becomes 1 January 1900; that text reads the same whether day or month
            ' comes first.
            us.DateAdded = CType(IIf(IsDBNull(dr("DateAdded")), "1/1/1900", dr("DateAdded")), Date)
            us.RoleID = CType(IIf(IsDBNull(dr("RoleID")), "", dr("RoleID")), Integer)
            us.HotContact = CType(IIf(IsDBNull(dr("HotContact")), "0", dr("HotContact")), Integer)
            us.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
            als.Add(us)
        End While
        dr.Close()
        Return CType(als.ToArray(GetType(UsersInfo)), UsersInfo())
    End Function
    ''' <summary>
    ''' Returns an array even though it looks up by one email address; an unmatched address gives an
    ''' empty array.
    ''' </summary>
    Public Function GetUser(ByVal emailAddress As String) As UsersInfo()
        ' The address goes positionally to Users_Sel_ByEmail, and the rows are mapped with the
        ' same fallbacks as the full user list.
        Dim dr As SqlDataReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Users_Sel_ByEmail", emailAddress)

        Dim als As New ArrayList
        Dim us As UsersInfo
        While dr.Read()
            us = New UsersInfo()

            us.UserID = CType(IIf(IsDBNull(dr("UserID")), "", dr("UserID")), Integer)
            us.CompanyID = CType(IIf(IsDBNull(dr("CompanyID")), "", dr("CompanyID")), Integer)
            us.FirstName = CType(IIf(IsDBNull(dr("FirstName")), "", dr("FirstName")), String)
            us.LastName = CType(IIf(IsDBNull(dr("LastName")), "", dr("LastName")), String)
            us.Email = CType(IIf(IsDBNull(dr("Email")), "", dr("Email")), String)
            us.Password = CType(IIf(IsDBNull(dr("Password")), "", dr("Password")), String)
            us.DateAdded = CType(IIf(IsDBNull(dr("DateAdded")), "1/1/1900", dr("DateAdded")), Date)
            us.RoleID = CType(IIf(IsDBNull(dr("RoleID")), "", dr("RoleID")), Integer)
            us.HotContact = CType(IIf(IsDBNull(dr("HotContact")), "0", dr("HotContact")), Integer)
            us.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
            als.Add(us)
        End While
        dr.Close()
        Return CType(als.ToArray(GetType(UsersInfo)), UsersInfo())
    End Function

    ''' <summary>
    ''' Checks a user's credentials by selecting from UserAuthenticateView the rows whose email and
    ''' password both match the given values.
    ''' </summary>
    Public Function AuthenticateUsers(ByVal email As String, ByVal password As String) As UsersInfo()
        ' The values travel as named parameters, so their text is never spliced into the SQL
        ' statement.
        Dim sqlstr As String = "Select * from UserAuthenticateView where email = @Email and Password = @Password"
        Dim sqlparam(1) As SqlParameter
        ' If replaces a Nothing argument with an empty string, so each parameter always carries a
        ' string value.
        sqlparam(0) = New SqlParameter("@Email", If(email, ""))
        sqlparam(1) = New SqlParameter("@Password", If(password, ""))
        Dim dr As SqlDataReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.Text, sqlstr, sqlparam)

        Dim als As New ArrayList
        Dim us As UsersInfo
        While dr.Read()
            us = New UsersInfo()


            us.UserID = CType(IIf(IsDBNull(dr("UserID")), "0", dr("UserID")), Integer)
            us.CompanyID = CType(IIf(IsDBNull(dr("CompanyID")), "", dr("CompanyID")), Integer)
            us.FirstName = CType(IIf(IsDBNull(dr("FirstName")), "", dr("FirstName")), String)
            us.LastName = CType(IIf(IsDBNull(dr("LastName")), "", dr("LastName")), String)
            us.Email = CType(IIf(IsDBNull(dr("Email")), "", dr("Email")), String)
            us.Password = CType(IIf(IsDBNull(dr("Password")), "", dr("Password")), String)
            us.DateAdded = CType(IIf(IsDBNull(dr("DateAdded")), "", dr("DateAdded")), Date)
            us.RoleID = CType(IIf(IsDBNull(dr("RoleID")), "0", dr("RoleID")), Integer)
            us.HotContact = CType(IIf(IsDBNull(dr("HotContact")), "0", dr("HotContact")), Integer)
            us.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
            ' AttachPath is filled only by this method, from a column of the view; the other
            ' loaders leave it unset.
            us.AttachPath = CType(IIf(IsDBNull(dr("AttachPath")), "", dr("AttachPath")), String)


            als.Add(us)
        End While
        dr.Close()
        Return CType(als.ToArray(GetType(UsersInfo)), UsersInfo())
    End Function

    ''' <summary>
    ''' Inserts or updates one user depending on its UserID, and returns True once the procedure
    ''' call completes.
    ''' </summary>
    Public Function Save(ByVal users As UsersInfo) As Boolean
        ' A UserID of 0 marks a user not yet stored, so it goes to Users_Ins, which takes no
        ' UserID parameter.
        If users.UserID = 0 Then

            Dim sqlparam(6) As SqlParameter
            sqlparam(0) = New SqlParameter("@CompanyID", users.CompanyID)
            sqlparam(1) = New SqlParameter("@FirstName", users.FirstName)
            sqlparam(2) = New SqlParameter("@LastName", users.LastName)
            sqlparam(3) = New SqlParameter("@Email", users.Email)
            sqlparam(4) = New SqlParameter("@Password", users.Password)
            sqlparam(5) = New SqlParameter("@RoleID", users.RoleID)
            sqlparam(6) = New SqlParameter("@HotContact", users.HotContact)
            ' The parameter set is stored in the helper's cache under the connection string and
            ' procedure name before the command runs with the same array.
            SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "Users_Ins", sqlparam)
            SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "Users_Ins", sqlparam)

        Else

            ' An update sends eight parameters, with @UserID first to identify the row, followed
            ' by the seven fields the insert uses.
            Dim sqlparam(7) As SqlParameter
            sqlparam(0) = New SqlParameter("@UserID", users.UserID)
            sqlparam(1) = New SqlParameter("@CompanyID", users.CompanyID)
            sqlparam(2) = New SqlParameter("@FirstName", users.FirstName)
            sqlparam(3) = New SqlParameter("@LastName", users.LastName)
            sqlparam(4) = New SqlParameter("@Email", users.Email)
            sqlparam(5) = New SqlParameter("@Password", users.Password)
            sqlparam(6) = New SqlParameter("@RoleID", users.RoleID)
            sqlparam(7) = New SqlParameter("@HotContact", users.HotContact)
            SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "Users_Upd", sqlparam)
            SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "Users_Upd", sqlparam)

        End If
        ' As in Delete, a failure surfaces as an exception, so False is never returned.
        Return True
    End Function
End Class
