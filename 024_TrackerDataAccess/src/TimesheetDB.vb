' Persists and reads timesheet entries through stored procedures run by SqlHelper. Save picks an
' insert or an update from TimesheetID. The GetTimesheet overloads map reader rows onto
' TimesheetInfo objects. Delete removes an entry by ID together with its change stamp as UTF-8
' bytes. The second GetTimesheet chooses its procedure from a text filter name, and both readers
' copy the same nine columns.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections
Imports Tracker.Info

Public Class TimesheetDB

	Public Function Save(ByVal timesheet As TimesheetInfo) As Boolean
		' TimesheetID 0 means a new entry: Timesheet_Ins gets eight parameters without an ID. Any
		' other ID puts @TimesheetID first and goes to Timesheet_Upd; unlike roles, no change
		' stamp is sent on update.
		If timesheet.TimesheetID = 0 Then
			Dim args(7) As SqlParameter
			args(0) = New SqlParameter("@UserID", timesheet.UserID)
			args(1) = New SqlParameter("@IssueID", timesheet.IssueID)
			args(2) = New SqlParameter("@Notes", timesheet.Notes)
			args(3) = New SqlParameter("@Hours", timesheet.Hours)
			args(4) = New SqlParameter("@DateWorkedOn", timesheet.DateWorkedOn)
			args(5) = New SqlParameter("@DateAdded", timesheet.DateAdded)
			args(6) = New SqlParameter("@AddedBy", timesheet.AddedBy)
			args(7) = New SqlParameter("@Approved", timesheet.Approved)
			' The parameter set is cached under the connection string and procedure name so later
			' calls can reuse the parameter definitions.
			SqlHelperParameterCache.CacheParameterSet(cnString, "Timesheet_Ins", args)
			SqlHelper.ExecuteNonQuery(cnString, CommandType.StoredProcedure, "Timesheet_Ins", args)
		Else
			Dim args(8) As SqlParameter
			args(0) = New SqlParameter("@TimesheetID", timesheet.TimesheetID)
			args(1) = New SqlParameter("@UserID", timesheet.UserID)
			args(2) = New SqlParameter("@IssueID", timesheet.IssueID)
			args(3) = New SqlParameter("@Notes", timesheet.Notes)
			args(4) = New SqlParameter("@Hours", timesheet.Hours)
			args(5) = New SqlParameter("@DateWorkedOn", timesheet.DateWorkedOn)
			args(6) = New SqlParameter("@DateAdded", timesheet.DateAdded)
			args(7) = New SqlParameter("@AddedBy", timesheet.AddedBy)
			args(8) = New SqlParameter("@Approved", timesheet.Approved)
			SqlHelperParameterCache.CacheParameterSet(cnString, "Timesheet_Upd", args)
			SqlHelper.ExecuteNonQuery(cnString, CommandType.StoredProcedure, "Timesheet_Upd", args)
		End If
		Return True
	End Function

	Public Function GetTimesheet() As TimesheetInfo()
		Dim dr As SqlDataReader = SqlHelper.ExecuteReader(cnString, "Timesheet_Sel")
		Dim alResults As New ArrayList
		Dim p As TimesheetInfo = New TimesheetInfo
		While dr.Read
			p.TimesheetID = IIf(IsDBNull(dr("TimesheetID")), "", dr("TimesheetID"))
			p.UserID = IIf(IsDBNull(dr("UserID")), "", dr("UserID"))
			p.IssueID = IIf(IsDBNull(dr("IssueID")), "", dr("IssueID"))
			p.Notes = IIf(IsDBNull(dr("Notes")), "", dr("Notes"))
			p.Hours = IIf(IsDBNull(dr("Hours")), "", dr("Hours"))
			p.DateWorkedOn = IIf(IsDBNull(dr("DateWorkedOn")), "", dr("DateWorkedOn"))
			p.DateAdded = IIf(IsDBNull(dr("DateAdded")), "", dr("DateAdded"))
			p.AddedBy = IIf(IsDBNull(dr("AddedBy")), "", dr("AddedBy"))
			p.Approved = IIf(IsDBNull(dr("Approved")), "", dr("Approved"))
			alResults.Add(p)
			' A new instance per row keeps each array entry its own object rather than one shared,
			' overwritten instance.
			p = New TimesheetInfo
		End While
		dr.Close()
		Return CType(alResults.ToArray(GetType(TimesheetInfo)), TimesheetInfo())
	End Function

	Public Function GetTimesheet(ByVal TimesheetType As String, ByVal ID As Integer) As TimesheetInfo()
		Dim dr As SqlDataReader

		' The filter is trimmed and lowercased first, so " User " and "USER" both select
		' Timesheet_Sel_ByUser.
		Select Case TimesheetType.Trim.ToLower
			Case "id"
				dr = SqlHelper.ExecuteReader(cnString, "Timesheet_Sel_ByID", ID)
			Case "issue"
				dr = SqlHelper.ExecuteReader(cnString, "Timesheet_Sel_ByIssue", ID)
			Case "user"
				dr = SqlHelper.ExecuteReader(cnString, "Timesheet_Sel_ByUser", ID)
			Case "workspace"
				dr = SqlHelper.ExecuteReader(cnString, "Timesheet_Sel_ByWorkspace", ID)
			' The approved and unapproved filters pass no argument, so ID is ignored for them.
			Case "approved"
				dr = SqlHelper.ExecuteReader(cnString, "Timesheet_Sel_ByApproved")
			Case "unapproved"
				dr = SqlHelper.ExecuteReader(cnString, "Timesheet_Sel_ByUnApproved")
			Case Else
				' An unrecognised filter throws before any reader is opened.
				Throw New ApplicationException("Timesheet type not found")
		End Select
		Dim alResults As New ArrayList
		Dim p As TimesheetInfo = New TimesheetInfo
		' Rows are mapped column by column exactly as in the unfiltered GetTimesheet, so both must
		' change together if a column is added.
		While dr.Read
			p.TimesheetID = IIf(IsDBNull(dr("TimesheetID")), "", dr("TimesheetID"))
			p.UserID = IIf(IsDBNull(dr("UserID")), "", dr("UserID"))
			p.IssueID = IIf(IsDBNull(dr("IssueID")), "", dr("IssueID"))
			p.Notes = IIf(IsDBNull(dr("Notes")), "", dr("Notes"))
			p.Hours = IIf(IsDBNull(dr("Hours")), "", dr("Hours"))
			p.DateWorkedOn = IIf(IsDBNull(dr("DateWorkedOn")), "", dr("DateWorkedOn"))
			p.DateAdded = IIf(IsDBNull(dr("DateAdded")), "", dr("DateAdded"))
			p.AddedBy = IIf(IsDBNull(dr("AddedBy")), "", dr("AddedBy"))
			p.Approved = IIf(IsDBNull(dr("Approved")), "", dr("Approved"))
			alResults.Add(p)
			p = New TimesheetInfo
		End While
		dr.Close()
		Return CType(alResults.ToArray(GetType(TimesheetInfo)), TimesheetInfo())
	End Function

	Public Function Delete(ByVal timesheetID As Integer, ByVal changeStamp As String) As Boolean
		Dim cs As Byte()
		Dim encoding As New System.Text.UTF8Encoding
		cs = encoding.GetBytes(changeStamp)

		' The ID and stamp bytes go to timesheet_Del by position; for example, a stamp "abc"
		' arrives as three bytes.
		SqlHelper.ExecuteNonQuery(cnString, "timesheet_Del", timesheetID, cs)
		' True is returned whenever the call does not throw.
		Return True
	End Function

End Class
