' Reads and writes workspace status records through stored procedures, using SqlHelper with the
' shared connection string from ConnectionSettings on every call. The reads copy each returned row
' into a WorkspaceStatusInfo, replacing database nulls with an empty string, and return an array.
' Save inserts or updates depending on the record's ID, and Delete removes a row by ID and change
' stamp. No state is kept between calls.
Imports System.Data
Imports System.Data.SqlClient
Imports Tracker.Info
Imports System.Text

Public Class WorkspaceStatusDB


    ''' <summary>
    ''' Removes one status row by passing the ID and the change stamp as positional values to
    ''' workspacestatus_Del. It returns True whenever the call completes, so a database failure
    ''' surfaces as an exception rather than as False.
    ''' </summary>
    Function Delete(ByVal workspacestatusID As Integer, ByVal changeStamp As String) As Boolean
        Dim parameterChangeStamp() As Byte

        Dim encoding As New System.Text.UTF8Encoding()
        ' The stamp arrives as text but is sent as a byte array, so it is encoded as UTF-8 first.
        parameterChangeStamp = encoding.GetBytes(changeStamp)

        SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, "workspacestatus_Del", workspacestatusID, parameterChangeStamp)
        Return True

    End Function
   
    ''' <summary>
    ''' Returns every row from WorkspaceStatus_Sel, one object per row in reader order; an empty
    ''' result gives an empty array, not Nothing.
    ''' </summary>
    Function GetWorkspaceStatus() As WorkspaceStatusInfo()
        Dim reader As SqlDataReader

        reader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "WorkspaceStatus_Sel")
        Dim alReturn As New ArrayList
        Dim workspacestatusInfoObj As WorkspaceStatusInfo
        While reader.Read()
            workspacestatusInfoObj = New WorkspaceStatusInfo
            ' IIf evaluates both branches, so the column is always read. A null becomes an empty
            ' string, which is then converted to the property's type on assignment.
            workspacestatusInfoObj.WorkspaceStatusID = IIf(IsDBNull(reader("WorkspaceStatusID")), "", reader("WorkspaceStatusID"))
            workspacestatusInfoObj.Description = IIf(IsDBNull(reader("Description")), "", reader("Description"))
            workspacestatusInfoObj.DateAdded = IIf(IsDBNull(reader("DateAdded")), "", reader("DateAdded"))
            workspacestatusInfoObj.AddedBy = IIf(IsDBNull(reader("AddedBy")), "", reader("AddedBy"))
            workspacestatusInfoObj.ChangeStamp = IIf(IsDBNull(reader("ChangeStamp")), "", reader("ChangeStamp"))

            alReturn.Add(workspacestatusInfoObj)
        End While
        reader.Close()
        Return CType(alReturn.ToArray(GetType(WorkspaceStatusInfo)), WorkspaceStatusInfo())
    End Function

    ''' <summary>
    ''' Uses the same mapping but filters through WorkspaceStatus_SelByID. The untyped ID is passed
    ''' through unchanged, and an ID with no match yields an empty array rather than an error.
    ''' </summary>
    Function GetWorkspaceStatus(ByVal workspacestatusID) As WorkspaceStatusInfo()
        Dim reader As SqlDataReader

        reader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "WorkspaceStatus_SelByID", workspacestatusID)
        Dim alReturn As New ArrayList
        Dim workspacestatusInfoObj As WorkspaceStatusInfo
        While reader.Read()
            workspacestatusInfoObj = New WorkspaceStatusInfo
            workspacestatusInfoObj.WorkspaceStatusID = IIf(IsDBNull(reader("WorkspaceStatusID")), "", reader("WorkspaceStatusID"))
            workspacestatusInfoObj.Description = IIf(IsDBNull(reader("Description")), "", reader("Description"))
            workspacestatusInfoObj.DateAdded = IIf(IsDBNull(reader("DateAdded")), "", reader("DateAdded"))
            workspacestatusInfoObj.AddedBy = IIf(IsDBNull(reader("AddedBy")), "", reader("AddedBy"))
            workspacestatusInfoObj.ChangeStamp = IIf(IsDBNull(reader("ChangeStamp")), "", reader("ChangeStamp"))

            alReturn.Add(workspacestatusInfoObj)
        End While
        reader.Close()
        Return CType(alReturn.ToArray(GetType(WorkspaceStatusInfo)), WorkspaceStatusInfo())
    End Function

    Function Save(ByVal workspacestatus As WorkspaceStatusInfo) As Boolean
        ' An ID of 0 marks a record not yet stored, so it is inserted without an ID; any other
        ' value updates the row with that ID. Neither branch sends the change stamp.
        If workspacestatus.WorkspaceStatusID = 0 Then

            Dim parameters(2) As SqlParameter
            parameters(0) = New SqlParameter("@Description", workspacestatus.Description)
            parameters(1) = New SqlParameter("@DateAdded", workspacestatus.DateAdded)
            parameters(2) = New SqlParameter("@AddedBy", workspacestatus.AddedBy)
            ' The parameter array is cached under the connection string and procedure name, and
            ' the same array is then used to run the procedure.
            SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "WorkspaceStatus_Ins", parameters)
            SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, _
                "WorkspaceStatus_Ins", parameters)

        Else

            Dim parameters(3) As SqlParameter
            parameters(0) = New SqlParameter("@WorkspaceStatusID", workspacestatus.WorkspaceStatusID)
            parameters(1) = New SqlParameter("@Description", workspacestatus.Description)
            parameters(2) = New SqlParameter("@DateAdded", workspacestatus.DateAdded)
            parameters(3) = New SqlParameter("@AddedBy", workspacestatus.AddedBy)
            SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "WorkspaceStatus_Upd", parameters)
            SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, _
                "WorkspaceStatus_Upd", parameters)
        End If
        Return True
    End Function

End Class
