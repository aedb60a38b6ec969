' Builds one bundle of lookup lists by running five reads in a fixed order: issue priorities,
' statuses, types, the modules of one workspace, and users. Each read streams rows into an
' ArrayList of info objects, closes its reader, and turns the list into a typed array on a single
' DropDownsInfo. Only the module read uses the caller's input, and the bundle is returned as the
' sole element of an array.
Imports System.Data.SqlClient
Imports Tracker.Info

<Serializable()> _
Public Class DropDownsDB

    ''' <summary>
    ''' Returns an array holding exactly one DropDownsInfo. WorkspaceID only filters the module
    ''' list, and a lookup with no rows gives a zero-length array rather than Nothing.
    ''' </summary>
    Public Function GetDropDowns(ByVal WorkspaceID As Integer) As DropDownsInfo()

        Dim priorityReader As SqlDataReader
        Dim statusReader As SqlDataReader
        Dim typeReader As SqlDataReader
        Dim moduleReader As SqlDataReader
        Dim userReader As SqlDataReader
        Dim dropDown As DropDownsInfo
        Dim arlItems As ArrayList
        Dim obj As IssuePriorityInfo
        Dim objStatus As IssueStatusInfo
        Dim objType As IssueTypeInfo
        Dim objWorkModule As WorkspaceModulesInfo
        Dim objUser As UsersInfo

        ' Each lookup's reader is closed before the next is opened, so this method holds at most
        ' one open reader at a time.
        priorityReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "IssuePriority_Sel")
        arlItems = New ArrayList
        While priorityReader.Read
            obj = New IssuePriorityInfo
            ' IIf evaluates both branches and returns Object, so the column value is converted to
            ' the property's type on assignment. A database null becomes an empty string first.
            obj.IssuePriorityID = IIf(IsDBNull(priorityReader("IssuePriorityID")), "", priorityReader("IssuePriorityID"))
            obj.Description = IIf(IsDBNull(priorityReader("Description")), "", priorityReader("Description"))
            arlItems.Add(obj)
        End While
        priorityReader.Close()
        ' The bundle is created only here, after the priority read, so the status, type, module
        ' and user sections must stay below this point to assign into it.
        dropDown = New DropDownsInfo
        ' ToArray with an element type builds a strongly typed array, which is what lets the
        ' DirectCast to IssuePriorityInfo() succeed.
        dropDown.IssuePriorities = DirectCast(arlItems.ToArray(GetType(IssuePriorityInfo)), IssuePriorityInfo())

        arlItems = New ArrayList
        statusReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "IssueStatus_Sel")
        While statusReader.Read
            objStatus = New IssueStatusInfo

            objStatus.IssueStatusID = IIf(IsDBNull(statusReader("IssueStatusID")), "", statusReader("IssueStatusID"))
            objStatus.Description = IIf(IsDBNull(statusReader("Description")), "", statusReader("Description"))

            arlItems.Add(objStatus)
        End While
        statusReader.Close()

        dropDown.IssueStatus = DirectCast(arlItems.ToArray(GetType(IssueStatusInfo)), IssueStatusInfo())

        typeReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "IssueType_Sel")
        arlItems = New ArrayList
        While typeReader.Read
            objType = New IssueTypeInfo

            objType.IssueTypeID = IIf(IsDBNull(typeReader("IssueTypeID")), "", typeReader("IssueTypeID"))
            objType.Description = IIf(IsDBNull(typeReader("Description")), "", typeReader("Description"))

            arlItems.Add(objType)
        End While
        typeReader.Close()

        dropDown.IssueTypes = DirectCast(arlItems.ToArray(GetType(IssueTypeInfo)), IssueTypeInfo())

        ' Unlike the other reads, this overload passes WorkspaceID as a stored procedure
        ' parameter, so only that workspace's modules come back.
        moduleReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "workspaceModules_Sel_ByID", WorkspaceID)
        arlItems = New ArrayList

        While moduleReader.Read
            objWorkModule = New WorkspaceModulesInfo

            objWorkModule.WorkspaceID = IIf(IsDBNull(moduleReader("WorkspaceID")), "", moduleReader("WorkspaceID"))
            objWorkModule.WorkspaceModuleID = IIf(IsDBNull(moduleReader("ModuleID")), "", moduleReader("ModuleID"))
            objWorkModule.WorkspaceID = IIf(IsDBNull(moduleReader("workspaceID")), "", moduleReader("workspaceID"))
            objWorkModule.Description = IIf(IsDBNull(moduleReader("Description")), "", moduleReader("Description"))
            arlItems.Add(objWorkModule)
        End While
        moduleReader.Close()

        dropDown.WorkspaceModules = DirectCast(arlItems.ToArray(GetType(WorkspaceModulesInfo)), WorkspaceModulesInfo())

        userReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "Users_Sel")
        arlItems = New ArrayList
        While userReader.Read
            ' A UsersInfo is created for every row, but only rows whose RoleID is not 2 are filled
            ' and added. For example, rows with RoleID 1, 2 and 3 give a two-element user array.
            objUser = New UsersInfo
            If userReader("RoleID") <> 2 Then
                objUser.UserID = IIf(IsDBNull(userReader("UserID")), "", userReader("UserID"))
                objUser.CompanyID = IIf(IsDBNull(userReader("CompanyID")), "", userReader("CompanyID"))
                objUser.FirstName = IIf(IsDBNull(userReader("FirstName")), "", userReader("FirstName"))
                objUser.LastName = IIf(IsDBNull(userReader("LastName")), "", userReader("LastName"))
                objUser.Email = IIf(IsDBNull(userReader("Email")), "", userReader("Email"))
                arlItems.Add(objUser)
            End If
        End While
        userReader.Close()
        dropDown.UsersInfo = DirectCast(arlItems.ToArray(GetType(UsersInfo)), UsersInfo())

        Dim arlItems2 As ArrayList = New ArrayList
        arlItems2.Add(dropDown)
        Return DirectCast(arlItems2.ToArray(GetType(DropDownsInfo)), DropDownsInfo())

    End Function


End Class
