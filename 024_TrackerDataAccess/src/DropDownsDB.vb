Imports System.Data.SqlClient
Imports Tracker.Info

<Serializable()> _
Public Class DropDownsDB

    ''' <summary>
    ''' Runs five stored procedures in a fixed order and packs the results into one bundle. Any
    ''' list with no rows becomes an empty array rather than Nothing.
    ''' </summary>
    Public Function GetDropDowns(ByVal WorkspaceID As Integer) As DropDownsInfo()

        Dim ds As SqlDataReader
        Dim ds2 As SqlDataReader
        Dim ds3 As SqlDataReader
        Dim ds4 As SqlDataReader
        Dim ds5 As SqlDataReader
        Dim dropDown As DropDownsInfo
        Dim arlItems As ArrayList
        Dim obj As IssuePriorityInfo
        Dim objStatus As IssueStatusInfo
        Dim objType As IssueTypeInfo
        Dim objWorkModule As WorkspaceModulesInfo
        Dim objUser As UsersInfo

        ds = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "IssuePriority_Sel")
        arlItems = New ArrayList
        While ds.Read
            obj = New IssuePriorityInfo
            ' IIf evaluates both branches, so the column is always read. A database null
            ' becomes a blank value instead of being passed on.
            obj.IssuePriorityID = IIf(IsDBNull(ds("IssuePriorityID")), "", ds("IssuePriorityID"))
            obj.Description = IIf(IsDBNull(ds("Description")), "", ds("Description"))
            arlItems.Add(obj)
        End While
        dropDown = New DropDownsInfo
        ' ToArray with a type gives a typed array, so DirectCast succeeds. A plain ToArray
        ' would return Object() and the cast would fail.
        dropDown.IssuePriorities = DirectCast(arlItems.ToArray(GetType(IssuePriorityInfo)), IssuePriorityInfo())

        ' Each list needs a new ArrayList. If the old one were reused, priorities would mix
        ' with statuses and the typed ToArray would throw.
        arlItems = New ArrayList
        ds2 = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "IssueStatus_Sel")
        While ds2.Read
            objStatus = New IssueStatusInfo

            objStatus.IssueStatusID = IIf(IsDBNull(ds2("IssueStatusID")), "", ds2("IssueStatusID"))
            objStatus.Description = IIf(IsDBNull(ds2("Description")), "", ds2("Description"))

            arlItems.Add(objStatus)
        End While

        dropDown.IssueStatus = DirectCast(arlItems.ToArray(GetType(IssueStatusInfo)), IssueStatusInfo())

        ds3 = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "IssueType_Sel")
        arlItems = New ArrayList
        While ds3.Read
            objType = New IssueTypeInfo

            objType.IssueTypeID = IIf(IsDBNull(ds3("IssueTypeID")), "", ds3("IssueTypeID"))
            objType.Description = IIf(IsDBNull(ds3("Description")), "", ds3("Description"))

            arlItems.Add(objType)
        End While

        dropDown.IssueTypes = DirectCast(arlItems.ToArray(GetType(IssueTypeInfo)), IssueTypeInfo())

        ' This overload takes the procedure name and its parameter values, so WorkspaceID is
        ' passed as the procedure's only argument.
        ds4 = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "workspaceModules_Sel_ByID", WorkspaceID)
        arlItems = New ArrayList

        While ds4.Read
            objWorkModule = New WorkspaceModulesInfo

            objWorkModule.WorkspaceID = IIf(IsDBNull(ds4("WorkspaceID")), "", ds4("WorkspaceID"))
            objWorkModule.WorkspaceModuleID = IIf(IsDBNull(ds4("ModuleID")), "", ds4("ModuleID"))
            objWorkModule.WorkspaceID = IIf(IsDBNull(ds4("workspaceID")), "", ds4("workspaceID"))
            objWorkModule.Description = IIf(IsDBNull(ds4("Description")), "", ds4("Description"))
            arlItems.Add(objWorkModule)
        End While

        dropDown.WorkspaceModules = DirectCast(arlItems.ToArray(GetType(WorkspaceModulesInfo)), WorkspaceModulesInfo())

        ds5 = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "Users_Sel")
        arlItems = New ArrayList
        While ds5.Read
            objUser = New UsersInfo
            If ds5("RoleID") <> 2 Then
                objUser.UserID = IIf(IsDBNull(ds5("UserID")), "", ds5("UserID"))
                objUser.CompanyID = IIf(IsDBNull(ds5("CompanyID")), "", ds5("CompanyID"))
                objUser.FirstName = IIf(IsDBNull(ds5("FirstName")), "", ds5("FirstName"))
                objUser.LastName = IIf(IsDBNull(ds5("LastName")), "", ds5("LastName"))
                objUser.Email = IIf(IsDBNull(ds5("Email")), "", ds5("Email"))
                arlItems.Add(objUser)
            End If
        End While
        dropDown.UsersInfo = DirectCast(arlItems.ToArray(GetType(UsersInfo)), UsersInfo())

        Dim arlItems2 As ArrayList = New ArrayList
        arlItems2.Add(dropDown)
        ' The result always holds exactly one element, the bundle.
        Return DirectCast(arlItems2.ToArray(GetType(DropDownsInfo)), DropDownsInfo())

    End Function


End Class
