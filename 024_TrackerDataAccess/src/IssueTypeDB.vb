' Loads, saves and deletes issue types through stored procedures run by SqlHelper against
' cnString. Each GetIssueType overload walks a reader, builds one IssueTypeInfo per row with null
' columns read as empty text, and returns the results as a typed array. The ChangeStamp text kept
' on each IssueTypeInfo goes back as UTF-8 bytes to the delete and update procedures. Save uses a
' zero IssueTypeID to choose insert over update.
Imports System.Data.SqlClient
Imports Tracker.Info

Public Class IssueTypeDB
    ''' <summary>
    ''' True is returned whenever the call completes, and failures reach the caller as exceptions.
    ''' SqlHelper matches the ID and stamp bytes to the procedure's parameters by position.
    ''' </summary>
    Public Function Delete(ByVal issuetypeID As Integer, ByVal changeStamp As String) As Boolean
        Dim stampByte() As Byte
        Dim stampEncode As System.Text.UTF8Encoding = New System.Text.UTF8Encoding

        stampByte = stampEncode.GetBytes(changeStamp)
        SqlHelper.ExecuteNonQuery(cnString, "issuetype_Del", issuetypeID, stampByte)
        Return True
    End Function

    Public Function GetIssueType() As IssueTypeInfo()
        '<referenced stored procedurename="IssueType_Sel">
        Dim reader As SqlDataReader = SqlHelper.ExecuteReader(cnString, "IssueType_Sel")
        Dim al As ArrayList = New ArrayList()
        Dim issuetype As IssueTypeInfo

        While reader.Read()
            issuetype = New IssueTypeInfo()
            issuetype.IssueTypeID = CType(IIf(IsDBNull(reader("IssueTypeID")), "", _
                                            reader("IssueTypeID")), Integer)
            issuetype.Description = CType(IIf(IsDBNull(reader("Description")), "", _
                                            reader("Description")), String)
            issuetype.ChangeStamp = IIf(IsDBNull(reader("ChangeStamp")) = True, "", reader("ChangeStamp"))
            al.Add(issuetype)
        End While
        ' Every row is copied into the list before the reader is closed, and an empty result gives
        ' an empty array.
        reader.Close()
        Return CType(al.ToArray(GetType(IssueTypeInfo)), IssueTypeInfo())
    End Function

    ''' <summary>
    ''' Works like the list overload but passes issuetypeID to IssueType_SelByID, so the array holds
    ''' only the rows that procedure returns and is empty when none match.
    ''' </summary>
    Public Function GetIssueType(ByVal issuetypeID) As IssueTypeInfo()
        '<referenced storedprocedure name="IssueType_SelByID">
        Dim reader As SqlDataReader = SqlHelper.ExecuteReader(cnString, "IssueType_SelByID", issuetypeID)
        Dim al As ArrayList = New ArrayList()
        Dim issuetype As IssueTypeInfo
        While reader.Read()
            issuetype = New IssueTypeInfo()
            issuetype.IssueTypeID = CType(IIf(IsDBNull(reader("IssueTypeID")), "", _
                                            reader("IssueTypeID")), Integer)
            issuetype.Description = CType(IIf(IsDBNull(reader("Description")), "", _
                                            reader("Description")), String)
            issuetype.ChangeStamp = IIf(IsDBNull(reader("ChangeStamp")) = True, "", reader("ChangeStamp"))
            al.Add(issuetype)
        End While
        reader.Close()
        Return CType(al.ToArray(GetType(IssueTypeInfo)), IssueTypeInfo())
    End Function

    Public Function Save(ByVal issuetype As IssueTypeInfo) As Boolean
        Dim stampByte() As Byte
        Dim stampEncode As System.Text.UTF8Encoding

        ' Zero means the type has not been stored yet. ID 0 sends just @Description to
        ' IssueType_Ins, while a nonzero ID such as 7 sends the ID, the description and the stamp
        ' to IssueType_Upd.
        If issuetype.IssueTypeID = 0 Then
            Dim parameters(0) As SqlParameter
            parameters(0) = New SqlParameter("@Description", issuetype.Description)
            SqlHelperParameterCache.CacheParameterSet(cnString, "IssueType_Ins", parameters)
            SqlHelper.ExecuteNonQuery(cnString, CommandType.StoredProcedure, "IssueType_Ins", parameters)
        Else
            Dim parameters(2) As SqlParameter
            parameters(0) = New SqlParameter("@IssueTypeID", issuetype.IssueTypeID)
            parameters(1) = New SqlParameter("@Description", issuetype.Description)

            ' Encode the stamp
            stampEncode = New System.Text.UTF8Encoding
            ' The stamp text carried on the record is turned back into bytes for @ChangeStamp.
            stampByte = stampEncode.GetBytes(issuetype.ChangeStamp)
            parameters(2) = New SqlParameter("@ChangeStamp", stampByte)

            SqlHelperParameterCache.CacheParameterSet(cnString, "IssueType_Upd", parameters)
            SqlHelper.ExecuteNonQuery(cnString, CommandType.StoredProcedure, "IssueType_Upd", parameters)
        End If
        ' As with Delete, True only means that no exception was thrown.
        Return True
    End Function
End Class
