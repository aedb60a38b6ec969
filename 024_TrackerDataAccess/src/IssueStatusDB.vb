' Reads, saves and deletes issue status rows by running stored procedures through SqlHelper with
' the connection string cnString. Both GetIssueStatus overloads turn each reader row into an
' IssueStatusInfo, reading null columns as empty text, and return a typed array. The ChangeStamp
' text on each record is turned into UTF-8 bytes and passed back to the delete and update
' procedures. Save chooses between insert and update from the ID alone.
Imports System.Data.SqlClient
Imports Tracker.Info

Public Class IssueStatusDB
    ''' <summary>
    ''' Returns True whenever the procedure runs, and any database error reaches the caller as an
    ''' exception rather than False. SqlHelper assigns the ID and stamp bytes to the procedure's
    ''' parameters by position.
    ''' </summary>
    Public Function Delete(ByVal issuestatusID As Integer, ByVal changeStamp As String) As Boolean
        Dim stampByte() As Byte
        Dim stampEncode As System.Text.UTF8Encoding = New System.Text.UTF8Encoding

        stampByte = stampEncode.GetBytes(changeStamp)
        SqlHelper.ExecuteNonQuery(cnString, "issuestatus_Del", issuestatusID, stampByte)
        Return True
    End Function

    Public Function GetIssueStatus() As IssueStatusInfo()
        '<referenced stored procedurename="IssueStatus_Sel">
        Dim reader As SqlDataReader = SqlHelper.ExecuteReader(cnString, "IssueStatus_Sel")
        ' The Finally closes the reader on every exit path, including when a row fails to map.
        Try
        Dim al As ArrayList = New ArrayList()
        Dim issuestatus As IssueStatusInfo

        While reader.Read()
            issuestatus = New IssueStatusInfo()
            issuestatus.IssueStatusID = CType(IIf(IsDBNull(reader("IssueStatusID")), "", _
                                            reader("IssueStatusID")), Integer)
            issuestatus.Description = CType(IIf(IsDBNull(reader("Description")), "", _
                                            reader("Description")), String)
            issuestatus.ChangeStamp = IIf(IsDBNull(reader("ChangeStamp")) = True, "", reader("ChangeStamp"))
            al.Add(issuestatus)
        End While
        ' When there are no rows, the result is an empty array, not Nothing.
        Return CType(al.ToArray(GetType(IssueStatusInfo)), IssueStatusInfo())
        Finally
            reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Maps rows the same way as the list overload but filters them through IssueStatus_SelByID, so
    ''' the array is empty when no row matches.
    ''' </summary>
    Public Function GetIssueStatus(ByVal issuestatusID) As IssueStatusInfo()
        '<referenced storedprocedure name="IssueStatus_SelByID">
        Dim reader As SqlDataReader = SqlHelper.ExecuteReader(cnString, "IssueStatus_SelByID", issuestatusID)
        Try
        Dim al As ArrayList = New ArrayList()
        Dim issuestatus As IssueStatusInfo
        While reader.Read()
            issuestatus = New IssueStatusInfo()
            issuestatus.IssueStatusID = CType(IIf(IsDBNull(reader("IssueStatusID")), "", _
                                            reader("IssueStatusID")), Integer)
            issuestatus.Description = CType(IIf(IsDBNull(reader("Description")), "", _
                                            reader("Description")), String)
            issuestatus.ChangeStamp = IIf(IsDBNull(reader("ChangeStamp")) = True, "", reader("ChangeStamp"))
            al.Add(issuestatus)
        End While
        Return CType(al.ToArray(GetType(IssueStatusInfo)), IssueStatusInfo())
        Finally
            reader.Close()
        End Try
    End Function

    Public Function Save(ByVal issuestatus As IssueStatusInfo) As Boolean
        Dim stampByte() As Byte
        Dim stampEncode As System.Text.UTF8Encoding

        ' An ID of 0 marks a record that has not been stored yet. For example, a new status with
        ' ID 0 runs IssueStatus_Ins with only @Description, while ID 5 runs IssueStatus_Upd with
        ' the ID, the description and the encoded stamp.
        If issuestatus.IssueStatusID = 0 Then
            Dim parameters(0) As SqlParameter
            parameters(0) = New SqlParameter("@Description", issuestatus.Description)
            ' Stores the parameter array in SqlHelper's cache under this connection string and
            ' procedure name before the call.
            SqlHelperParameterCache.CacheParameterSet(cnString, "IssueStatus_Ins", parameters)
            SqlHelper.ExecuteNonQuery(cnString, CommandType.StoredProcedure, "IssueStatus_Ins", parameters)
        Else
            Dim parameters(2) As SqlParameter
            parameters(0) = New SqlParameter("@IssueStatusID", issuestatus.IssueStatusID)
            parameters(1) = New SqlParameter("@Description", issuestatus.Description)

            ' Encode the stamp
            stampEncode = New System.Text.UTF8Encoding
            stampByte = stampEncode.GetBytes(issuestatus.ChangeStamp)
            parameters(2) = New SqlParameter("@ChangeStamp", stampByte)

            SqlHelperParameterCache.CacheParameterSet(cnString, "IssueStatus_Upd", parameters)
            SqlHelper.ExecuteNonQuery(cnString, CommandType.StoredProcedure, "IssueStatus_Upd", parameters)
        End If
        Return True
    End Function
End Class
