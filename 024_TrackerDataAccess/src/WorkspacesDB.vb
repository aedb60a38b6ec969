' Reads and writes workspace records through stored procedures, using SqlHelper and the connection
' string from ConnectionSettings on every call. The two read methods differ only in which
' procedure supplies the rows. Both copy each row into a WorkspacesInfo with nulls replaced by
' empty strings, and both close the reader in a Finally block. Save chooses insert or update from
' the WorkspaceID, and Delete needs the ID together with the row's change stamp.
Imports System.Data
Imports System.Data.SqlClient
Imports Tracker.Info
Imports System.Text

Public Class WorkspacesDB


    ''' <summary>
    ''' Encodes the change stamp text as UTF-8 bytes and passes it with the ID to workspaces_Del. It
    ''' returns True whenever no exception is thrown.
    ''' </summary>
    Function Delete(ByVal workspacesID As Integer, ByVal changeStamp As String) As Boolean
        Dim parameterChangeStamp() As Byte

        Dim encoding As New System.Text.UTF8Encoding()
        parameterChangeStamp = encoding.GetBytes(changeStamp)

        SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, "workspaces_Del", workspacesID, parameterChangeStamp)
        Return True

    End Function
   
    Function GetWorkspaces() As WorkspacesInfo()
        Dim reader As SqlDataReader

        reader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "Workspaces_Sel")
        Dim alReturn As New ArrayList
        Dim workspacesInfoObj As WorkspacesInfo
        ' The Finally block closes the reader even when a read or a conversion inside the loop
        ' throws, so the reader is not left open.
        Try
        While reader.Read()
            workspacesInfoObj = New WorkspacesInfo
            ' IIf reads the column in both cases, and a null is replaced by an empty string before
            ' being converted to the property's type.
            workspacesInfoObj.WorkspaceID = IIf(IsDBNull(reader("WorkspaceID")), "", reader("WorkspaceID"))
            workspacesInfoObj.Description = IIf(IsDBNull(reader("Description")), "", reader("Description"))
            workspacesInfoObj.CompanyID = IIf(IsDBNull(reader("CompanyID")), "", reader("CompanyID"))
            workspacesInfoObj.DateAdded = IIf(IsDBNull(reader("DateAdded")), "", reader("DateAdded"))
            workspacesInfoObj.AddedBy = IIf(IsDBNull(reader("AddedBy")), "", reader("AddedBy"))
            workspacesInfoObj.WorkspaceStatusID = IIf(IsDBNull(reader("WorkspaceStatusID")), "", reader("WorkspaceStatusID"))
            workspacesInfoObj.ChangeStamp = IIf(IsDBNull(reader("ChangeStamp")), "", reader("ChangeStamp"))

            alReturn.Add(workspacesInfoObj)
        End While
        Finally
            reader.Close()
        End Try
        Return CType(alReturn.ToArray(GetType(WorkspacesInfo)), WorkspacesInfo())
    End Function

    ''' <summary>
    ''' Returns the workspaces that match one filter. WorkspaceType picks the stored procedure, and
    ''' ID is passed to it as the single value for whichever key that procedure filters on.
    ''' </summary>
    Function GetWorkspaces(ByVal WorkspaceType As String, ByVal ID As Integer) As WorkspacesInfo()
        Dim reader As SqlDataReader

      
        ' The key is matched after lowercasing and trimming, so " Company " selects
        ' Workspaces_Sel_ByCompany. A Nothing key throws NullReferenceException here, before any
        ' query runs.
        Select Case WorkspaceType.ToLower().Trim()
            Case "id"
                reader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Workspaces_Sel_ByID", ID)

            Case "company"
                reader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Workspaces_Sel_ByCompany", ID)

            Case "addedby"
                reader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Workspaces_Sel_ByAddedBy", ID)

            Case "workspacestatus"
                reader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Workspaces_Sel_ByWorkspaceStatus", ID)
            ' Any other key throws before a reader exists, so no database call is made and the
            ' Finally below is not reached.
            Case Else
                Throw New ApplicationException("Workspace type type not found")
        End Select


        Dim alReturn As New ArrayList
        Dim workspacesInfoObj As WorkspacesInfo
        Try
        While reader.Read()
            workspacesInfoObj = New WorkspacesInfo
            workspacesInfoObj.WorkspaceID = IIf(IsDBNull(reader("WorkspaceID")), "", reader("WorkspaceID"))
            workspacesInfoObj.Description = IIf(IsDBNull(reader("Description")), "", reader("Description"))
            workspacesInfoObj.CompanyID = IIf(IsDBNull(reader("CompanyID")), "", reader("CompanyID"))
            workspacesInfoObj.DateAdded = IIf(IsDBNull(reader("DateAdded")), "", reader("DateAdded"))
            workspacesInfoObj.AddedBy = IIf(IsDBNull(reader("AddedBy")), "", reader("AddedBy"))
            workspacesInfoObj.WorkspaceStatusID = IIf(IsDBNull(reader("WorkspaceStatusID")), "", reader("WorkspaceStatusID"))
            workspacesInfoObj.ChangeStamp = IIf(IsDBNull(reader("ChangeStamp")), "", reader("ChangeStamp"))

            alReturn.Add(workspacesInfoObj)
        End While
        Finally
            reader.Close()
        End Try
        Return CType(alReturn.ToArray(GetType(WorkspacesInfo)), WorkspacesInfo())
    End Function

    Function Save(ByVal workspace As WorkspacesInfo) As Boolean
        If workspace.WorkspaceID = 0 Then

            Dim parameters(4) As SqlParameter
            parameters(0) = New SqlParameter("@Description", workspace.Description)
            parameters(1) = New SqlParameter("@CompanyID", workspace.CompanyID)
            parameters(2) = New SqlParameter("@DateAdded", workspace.DateAdded)
            parameters(3) = New SqlParameter("@AddedBy", workspace.AddedBy)
            parameters(4) = New SqlParameter("@WorkspaceStatusID", workspace.WorkspaceStatusID)
            ' Each branch caches its parameter array under the connection string and procedure
            ' name, then runs the procedure with that same array.
            SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "Workspaces_Ins", parameters)
            SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, _
                "Workspaces_Ins", parameters)

        Else

            Dim parameters(5) As SqlParameter
            parameters(0) = New SqlParameter("@WorkspaceID", workspace.WorkspaceID)
            parameters(1) = New SqlParameter("@Description", workspace.Description)
            parameters(2) = New SqlParameter("@CompanyID", workspace.CompanyID)
            parameters(3) = New SqlParameter("@DateAdded", workspace.DateAdded)
            parameters(4) = New SqlParameter("@AddedBy", workspace.AddedBy)
            parameters(5) = New SqlParameter("@WorkspaceStatusID", workspace.WorkspaceStatusID)
            SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "Workspaces_Upd", parameters)
            SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, _
                "Workspaces_Upd", parameters)
        End If
        Return True
    End Function

End Class
