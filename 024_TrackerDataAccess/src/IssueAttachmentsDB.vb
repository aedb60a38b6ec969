' Maps issue-attachment rows between SQL Server stored procedures and IssueAttachmentsInfo
' objects, through SqlHelper and the connection string in ConnectionSettings.cnString. The four
' read methods share one pattern: run a select procedure, copy each row into a new info object,
' close the reader, and return a typed array. Save picks insert or update from the object's ID,
' and Delete removes a row by ID. Each call opens its own command, so the methods keep no state
' and can be called in any order.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections

Imports Tracker.Info

Public Class IssueAttachmentsDB
	''' <summary>
	''' Calls the delete procedure with the ID and an empty string. True is returned whenever
	''' ExecuteNonQuery returns, so the result says nothing about whether a row was removed.
	''' </summary>
	Public Function Delete(ByVal issueattachmentID As Integer, ByVal changeStamp As String) As Boolean
		SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, "issueattachments_Del", issueattachmentID, "")
		Return True
	End Function

	''' <summary>
	''' Fetches every attachment with no filter. If no rows come back, the result is an empty array,
	''' not Nothing.
	''' </summary>
	Public Function GetIssueAttachments() As IssueAttachmentsInfo()
		Dim dr As SqlDataReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "IssueAttachments_Sel")
		Dim tmp As IssueAttachmentsInfo
		Dim myArray As New ArrayList
		' The reader is opened before Try. The Finally below closes it even if copying a row
		' throws.
		Try

		While dr.Read()
			tmp = New IssueAttachmentsInfo
			' Each DBNull column becomes an empty string before it is assigned. IIf evaluates both
			' branches, so dr(...) is read even when the value is null.
			tmp.IssueAttachmentID = IIf(IsDBNull(dr("IssueAttachmentID")), "", dr("IssueAttachmentID"))
			tmp.IssueID = IIf(IsDBNull(dr("IssueID")), "", dr("IssueID"))
			tmp.FileName = IIf(IsDBNull(dr("FileName")), "", dr("FileName"))
			tmp.FilePath = IIf(IsDBNull(dr("FilePath")), "", dr("FilePath"))
			tmp.DateAdded = IIf(IsDBNull(dr("DateAdded")), "", dr("DateAdded"))
			tmp.AddedBy = IIf(IsDBNull(dr("AddedBy")), "", dr("AddedBy"))
			tmp.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
			myArray.Add(tmp)
		End While
		Finally
			' Closing here releases the reader on both the normal path and the exception path.
			dr.Close()
		End Try

		' ToArray with a Type argument builds an IssueAttachmentsInfo array, which makes the CType
		' cast valid. For example, three rows read give a three-element array.
		Return CType(myArray.ToArray(GetType(IssueAttachmentsInfo)), IssueAttachmentsInfo())
	End Function

	''' <summary>
	''' Same mapping as the unfiltered overload, but the procedure is passed a single attachment ID.
	''' The result is still an array, normally holding zero or one element.
	''' </summary>
	Public Function GetIssueAttachments(ByVal issueattachmentID As Integer) As IssueAttachmentsInfo()
		Dim dr As SqlDataReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "IssueAttachments_Sel_ByID", issueattachmentID)
		Dim tmp As IssueAttachmentsInfo
		Dim myArray As New ArrayList
		Try

		While dr.Read()
			tmp = New IssueAttachmentsInfo
			tmp.IssueAttachmentID = IIf(IsDBNull(dr("IssueAttachmentID")), "", dr("IssueAttachmentID"))
			tmp.IssueID = IIf(IsDBNull(dr("IssueID")), "", dr("IssueID"))
			tmp.FileName = IIf(IsDBNull(dr("FileName")), "", dr("FileName"))
			tmp.FilePath = IIf(IsDBNull(dr("FilePath")), "", dr("FilePath"))
			tmp.DateAdded = IIf(IsDBNull(dr("DateAdded")), "", dr("DateAdded"))
			tmp.AddedBy = IIf(IsDBNull(dr("AddedBy")), "", dr("AddedBy"))
			tmp.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
			myArray.Add(tmp)
		End While
		Finally
			dr.Close()
		End Try

		Return CType(myArray.ToArray(GetType(IssueAttachmentsInfo)), IssueAttachmentsInfo())
	End Function

	''' <summary>
	''' Selects the attachments belonging to one workspace. Rows are mapped exactly as in the other
	''' read methods.
	''' </summary>
	Public Function GetIssueAttachmentsByWorkspace(ByVal workspaceID As Integer) As IssueAttachmentsInfo()
		Dim dr As SqlDataReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "IssueAttachments_Sel_ByWorkspaceID", workspaceID)
		Dim tmp As IssueAttachmentsInfo
		Dim myArray As New ArrayList
		Try

		While dr.Read()
			tmp = New IssueAttachmentsInfo
			tmp.IssueAttachmentID = IIf(IsDBNull(dr("IssueAttachmentID")), "", dr("IssueAttachmentID"))
			tmp.IssueID = IIf(IsDBNull(dr("IssueID")), "", dr("IssueID"))
			tmp.FileName = IIf(IsDBNull(dr("FileName")), "", dr("FileName"))
			tmp.FilePath = IIf(IsDBNull(dr("FilePath")), "", dr("FilePath"))
			tmp.DateAdded = IIf(IsDBNull(dr("DateAdded")), "", dr("DateAdded"))
			tmp.AddedBy = IIf(IsDBNull(dr("AddedBy")), "", dr("AddedBy"))
			tmp.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
			myArray.Add(tmp)
		End While
		Finally
			dr.Close()
		End Try

		Return CType(myArray.ToArray(GetType(IssueAttachmentsInfo)), IssueAttachmentsInfo())
	End Function

	''' <summary>
	''' Selects the attachments for a single issue, with the same row mapping and reader cleanup.
	''' </summary>
	Public Function GetIssueAttachmentsByIssue(ByVal issueID As Integer) As IssueAttachmentsInfo()
		Dim dr As SqlDataReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "IssueAttachments_Sel_ByIssueID", issueID)
		Dim tmp As IssueAttachmentsInfo
		Dim myArray As New ArrayList
		Try

		While dr.Read()
			tmp = New IssueAttachmentsInfo
			tmp.IssueAttachmentID = IIf(IsDBNull(dr("IssueAttachmentID")), "", dr("IssueAttachmentID"))
			tmp.IssueID = IIf(IsDBNull(dr("IssueID")), "", dr("IssueID"))
			tmp.FileName = IIf(IsDBNull(dr("FileName")), "", dr("FileName"))
			tmp.FilePath = IIf(IsDBNull(dr("FilePath")), "", dr("FilePath"))
			tmp.DateAdded = IIf(IsDBNull(dr("DateAdded")), "", dr("DateAdded"))
			tmp.AddedBy = IIf(IsDBNull(dr("AddedBy")), "", dr("AddedBy"))
			tmp.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
			myArray.Add(tmp)
		End While
		Finally
			dr.Close()
		End Try

		Return CType(myArray.ToArray(GetType(IssueAttachmentsInfo)), IssueAttachmentsInfo())
	End Function

	Public Function Save(ByVal issueattachments As IssueAttachmentsInfo) As Boolean
		' An ID of 0 means the object has not been stored yet, so it is inserted. Any other ID
		' updates the existing row.
		If issueattachments.IssueAttachmentID = 0 Then
			Dim myParams(4) As SqlParameter
			myParams(0) = New SqlParameter("@IssueID", issueattachments.IssueID)
			myParams(1) = New SqlParameter("@FileName", issueattachments.FileName)
			myParams(2) = New SqlParameter("@FilePath", issueattachments.FilePath)
			myParams(3) = New SqlParameter("@DateAdded", issueattachments.DateAdded)
			myParams(4) = New SqlParameter("@AddedBy", issueattachments.AddedBy)

			' Stores this parameter set under the connection string and procedure name before the
			' same set is used to execute the insert.
			SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "IssueAttachments_Ins", myParams)
			SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "IssueAttachments_Ins", myParams)
		Else
			' The update sends the ID first and the ChangeStamp last, seven parameters in total.
			Dim myParams(6) As SqlParameter
			myParams(0) = New SqlParameter("@IssueAttachmentID", issueattachments.IssueAttachmentID)
			myParams(1) = New SqlParameter("@IssueID", issueattachments.IssueID)
			myParams(2) = New SqlParameter("@FileName", issueattachments.FileName)
			myParams(3) = New SqlParameter("@FilePath", issueattachments.FilePath)
			myParams(4) = New SqlParameter("@DateAdded", issueattachments.DateAdded)
			myParams(5) = New SqlParameter("@AddedBy", issueattachments.AddedBy)
			Dim objEncoding As New System.Text.UTF8Encoding
			' ChangeStamp is kept as a string on the info object but is sent as its UTF-8 bytes.
			' For example, "ab" becomes two bytes, 0x61 and 0x62.
			Dim TempChangeStamp() As Byte = objEncoding.GetBytes(issueattachments.ChangeStamp)
			myParams(6) = New SqlParameter("@ChangeStamp", TempChangeStamp)

			SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "IssueAttachments_Upd", myParams)
			SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "IssueAttachments_Upd", myParams)
		End If

		' True is returned on both the insert and the update path. The Boolean carries no row
		' count or success flag.
		Return True
	End Function

End Class
