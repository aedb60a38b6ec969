' Reads, inserts, updates and deletes issue priority rows through stored procedures, turning each
' reader row into an IssuePriorityInfo. Both lookups use the same mapping loop, which replaces
' database nulls with empty strings and closes the reader in a Finally block. Save picks insert or
' update by whether the ID is zero. Update and delete send the change stamp to their procedures as
' UTF-8 bytes.
Imports System
Imports System.Collections
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Imports Tracker.Info

Public Class IssuePriorityDB

    Public Function GetIssuePriority() As IssuePriorityInfo()

        Dim arr As ArrayList
        Dim dr As SqlDataReader
        Dim tmp As IssuePriorityInfo

        dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "IssuePriority_Sel")
        arr = New ArrayList()
        Try
        While dr.Read()
            tmp = New IssuePriorityInfo()
            ' IIf evaluates both branches, so the column is read even when null; the null check
            ' only chooses which value is stored.
            tmp.IssuePriorityID = IIf(IsDBNull(dr("IssuePriorityID")), "", dr("IssuePriorityID"))
            tmp.Description = IIf(IsDBNull(dr("Description")), "", dr("Description"))
            tmp.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
            arr.Add(tmp)
        End While
        Finally
            dr.Close()
        End Try
        ' ToArray with a type gives a typed array; an empty result set returns an empty array
        ' rather than Nothing.
        Return CType(arr.ToArray(GetType(IssuePriorityInfo)), IssuePriorityInfo())
    End Function


    Public Function GetIssuePriority(ByVal issuepriorityID As Integer) As IssuePriorityInfo()

        Dim arr As ArrayList
        Dim dr As SqlDataReader
        Dim tmp As IssuePriorityInfo

        ' The ID is passed positionally, so SqlHelper assigns it to the procedure's parameters in
        ' declaration order.
        dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "IssuePriority_SelByID", issuepriorityID)
        arr = New ArrayList()
        Try
        ' The result is still an array even though one ID is requested; when no row matches, it
        ' has zero elements.
        While dr.Read()
            tmp = New IssuePriorityInfo()
            tmp.IssuePriorityID = IIf(IsDBNull(dr("IssuePriorityID")), "", dr("IssuePriorityID"))
            tmp.Description = IIf(IsDBNull(dr("Description")), "", dr("Description"))
            tmp.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
            arr.Add(tmp)
        End While
        Finally
            dr.Close()
        End Try
        Return CType(arr.ToArray(GetType(IssuePriorityInfo)), IssuePriorityInfo())
    End Function


    Public Function Save(ByVal issuepriority As IssuePriorityInfo) As Boolean

        Dim sqlArgs() As SqlParameter
        Dim cs As Byte()
        ' An ID of 0 marks a record that is not yet stored, so only the description goes to the
        ' insert procedure.
        If issuepriority.IssuePriorityID = 0 Then
            'Insert
            ReDim sqlArgs(0)
            sqlArgs(0) = New SqlParameter("@Description", issuepriority.Description)
            SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "IssuePriority_Ins", sqlArgs)
            SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "IssuePriority_Ins", sqlArgs)
        Else
            'Update
            ReDim sqlArgs(2)
            sqlArgs(0) = New SqlParameter("@IssuePriorityID", issuepriority.IssuePriorityID)
            sqlArgs(1) = New SqlParameter("@Description", issuepriority.Description)
            Dim encoding As New System.Text.UTF8Encoding()
            ' The change stamp string is encoded back to bytes for @ChangeStamp, so it must be the
            ' same text that GetIssuePriority read.
            cs = encoding.GetBytes(issuepriority.ChangeStamp)
            sqlArgs(2) = New SqlParameter("@ChangeStamp", cs)
            SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "IssuePriority_Upd", sqlArgs)
            SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "IssuePriority_Upd", sqlArgs)
        End If
        ' True comes back whenever ExecuteNonQuery finishes without throwing; its affected-row
        ' count is not used.
        Return True
    End Function

    Public Function Delete(ByVal issuepriorityID As Integer, ByVal changeStamp As String) As Boolean
        Dim cs As Byte()
        Dim encoding As New System.Text.UTF8Encoding()
        cs = encoding.GetBytes(changeStamp)
        ' The ID and the change stamp bytes are passed positionally, in the order the procedure
        ' declares its parameters.
        SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, "issuepriority_Del", issuepriorityID, cs)
        Return True
    End Function
End Class
