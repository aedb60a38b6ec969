' Reads and writes role records through SQL Server stored procedures run by SqlHelper. Save either
' inserts or updates depending on RoleID. The two GetRoles overloads turn reader rows into a
' RolesInfo array. The update and delete paths both send the role's change stamp as UTF-8 bytes.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections
Imports Tracker.Info

Public Class RolesDB

	Public Function Save(ByVal roles As RolesInfo) As Boolean
		' A RoleID of 0 marks a role not yet stored, so Roles_Ins receives only the name; any
		' other ID is updated through Roles_Upd.
		If roles.RoleID = 0 Then
			Dim args(0) As SqlParameter
			args(0) = New SqlParameter("@RoleName", roles.RoleName)
			SqlHelperParameterCache.CacheParameterSet(cnString, "Roles_Ins", args)
			SqlHelper.ExecuteNonQuery(cnString, CommandType.StoredProcedure, "Roles_Ins", args)
		Else
			Dim args(2) As SqlParameter
			args(0) = New SqlParameter("@RoleID", roles.RoleID)
			args(1) = New SqlParameter("@RoleName", roles.RoleName)
			' ChangeStamp is held as a string but sent as its UTF-8 bytes, so a stamp "ab" arrives
			' as two bytes.
			Dim encoding As New System.Text.UTF8Encoding
			Dim cs As Byte() = encoding.GetBytes(roles.ChangeStamp)
			args(2) = New SqlParameter("@ChangeStamp", cs)
			SqlHelperParameterCache.CacheParameterSet(cnString, "Roles_Upd", args)
			SqlHelper.ExecuteNonQuery(cnString, CommandType.StoredProcedure, "Roles_Upd", args)
		End If
		' True comes back whenever the call does not throw; a failed call surfaces as an
		' exception, not as False.
		Return True
	End Function

	Public Function GetRoles() As RolesInfo()
		Dim dr As SqlDataReader = SqlHelper.ExecuteReader(cnString, CommandType.StoredProcedure, "Roles_Sel")
		Dim alResults As New ArrayList
		Dim p As RolesInfo = New RolesInfo
		While dr.Read
			p.RoleID = IIf(IsDBNull(dr("RoleID")), "", dr("RoleID"))
			p.RoleName = IIf(IsDBNull(dr("RoleName")), "", dr("RoleName"))
			p.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
			alResults.Add(p)
			' A fresh object after each Add keeps every array element distinct; reusing p would
			' leave all entries pointing at the last row read.
			p = New RolesInfo
		End While
		dr.Close()
		Return CType(alResults.ToArray(GetType(RolesInfo)), RolesInfo())
	End Function

	Public Function GetRoles(ByVal rolesID) As RolesInfo()
		Dim dr As SqlDataReader = SqlHelper.ExecuteReader(cnString, "Roles_SelByID", rolesID)
		Dim alResults As New ArrayList
		Dim p As RolesInfo = New RolesInfo
		While dr.Read
			p.RoleID = IIf(IsDBNull(dr("RoleID")), "", dr("RoleID"))
			p.RoleName = IIf(IsDBNull(dr("RoleName")), "", dr("RoleName"))
			p.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
			alResults.Add(p)
			p = New RolesInfo
		End While
		dr.Close()
		Return CType(alResults.ToArray(GetType(RolesInfo)), RolesInfo())
	End Function

	Public Function Delete(ByVal rolesID As Integer, ByVal changeStamp As String) As Boolean
		Dim cs As Byte()
		Dim encoding As New System.Text.UTF8Encoding
		cs = encoding.GetBytes(changeStamp)

		' The ID and stamp bytes are passed to roles_Del by position, so their order must match
		' the procedure's parameters.
		SqlHelper.ExecuteNonQuery(cnString, "roles_Del", rolesID, cs)
		Return True
	End Function

End Class
