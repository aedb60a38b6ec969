Option Strict Off
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections
Imports Tracker.Info

Public Class WorkspaceModulesDB
	'##################################################################################################
	'## Public Methods
	'##################################################################################################
	''' -----------------------------------------------------------------------
	'''  <method>
	'''      <name>Delete</name>
	'''      <param name="int workspacemodulesID">Unique identifier.</param>
	'''      <param name="string changeStamp">Date row last changed.</param>
	'''      <returns>Boolean</returns>
	'''      <purpose>Delete an existing item using stored procedure workspacemodules_Del</purpose>
	'''  </method>
	''' -----------------------------------------------------------------------
	Public Function Delete(ByVal workspacemodulesID As Integer, ByVal changeStamp As String) As Boolean
		'byte arrays
		Dim changeStampBytes() As Byte
		Dim ret As Boolean
		Dim utf As New System.Text.UTF8Encoding()
		' The change stamp string is sent to the procedure as its UTF-8 bytes, so the stored
		' value must compare equal to these exact bytes for the row to match.
		changeStampBytes = utf.GetBytes(changeStamp)

		' This overload discovers the procedure's parameters and fills them by position, so
		' the ID and stamp must stay in the procedure's declared parameter order.
		ret = SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, _
		"workspacemodules_Del", _
		workspacemodulesID, _
									  changeStampBytes) <> 0

		Return ret
	End Function

	''' -----------------------------------------------------------------------
	'''  <method>
	'''      <name>GetWorkspaceModules</name>
	'''      <returns>Tracker.Info.WorkspaceModulesInfo[]</returns> 
	'''      <purpose>Retrieve all items using stored procedure workspaceModules_Sel</purpose> 
	''' </method>
	''' -----------------------------------------------------------------------
	Public Function GetWorkspaceModules() As Tracker.Info.WorkspaceModulesInfo()

		Dim dr As SqlDataReader
		dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "workspaceModules_Sel")
		Try

		Dim workspacemodule As WorkspaceModulesInfo
		Dim workspacemodules As New ArrayList
		Do While dr.Read()
			workspacemodule = New WorkspaceModulesInfo()
			' DB nulls become empty strings. Option Strict Off lets the late-bound value
			' convert to each property's type at run time.
			workspacemodule.WorkspaceModuleID = IIf(IsDBNull(dr.Item("workspaceModuleID")), "", dr.Item("workspaceModuleID"))
			workspacemodule.WorkspaceID = IIf(IsDBNull(dr.Item("workspaceID")), "", dr.Item("workspaceID"))
			workspacemodule.Description = IIf(IsDBNull(dr.Item("Description")), "", dr.Item("Description"))
			workspacemodule.ChangeStamp = IIf(IsDBNull(dr.Item("ChangeStamp")), "", dr.Item("ChangeStamp"))
			workspacemodules.Add(workspacemodule)
		Loop
		' A typed array is returned, and a query with no rows yields a zero-length array.
		Return CType(workspacemodules.ToArray(GetType(WorkspaceModulesInfo)), WorkspaceModulesInfo())
		Finally
			dr.Close()
		End Try

	End Function

	''' -----------------------------------------------------------------------
	'''  <method>
	'''      <name>GetWorkspaceModules</name>
	'''      <param name="object workspaceModuleID">Unique identifier.</param>
	'''      <returns>Tracker.Info.WorkspaceModulesInfo[]</returns> 
	''' 
	'''      <purpose>Retrieve an existing item using stored procedure workspaceModules_Sel_ByID</purpose> 
	'''  </method>
	''' -----------------------------------------------------------------------
	Public Function GetWorkspaceModules(ByVal workspaceModuleID) As Tracker.Info.WorkspaceModulesInfo()

		Dim dr As SqlDataReader
		dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "workspaceModules_Sel_ByID", workspaceModuleID)
		Try

		Dim workspacemodule As WorkspaceModulesInfo
		Dim workspacemodules As New ArrayList
		Do While dr.Read()
			workspacemodule = New WorkspaceModulesInfo()
			' The by-ID procedure returns the identifier in the column ModuleID, not
			' workspaceModuleID.
			workspacemodule.WorkspaceModuleID = IIf(IsDBNull(dr.Item("ModuleID")), "", dr.Item("ModuleID"))
			workspacemodule.WorkspaceID = IIf(IsDBNull(dr.Item("workspaceID")), "", dr.Item("workspaceID"))
			workspacemodule.Description = IIf(IsDBNull(dr.Item("Description")), "", dr.Item("Description"))
			workspacemodule.ChangeStamp = IIf(IsDBNull(dr.Item("ChangeStamp")), "", dr.Item("ChangeStamp"))
			workspaceModules.Add(workspacemodule)
		Loop
		Return CType(workspaceModules.ToArray(GetType(WorkspaceModulesInfo)), WorkspaceModulesInfo())
		Finally
			dr.Close()
		End Try

	End Function

	''' -----------------------------------------------------------------------
	'''  <method>
	'''      <name>Save</name>
	'''      <param name="Tracker.Info.WorkspaceModulesInfo workspaceModule">Info object.</param>
	'''      <returns>Boolean</returns>
	'''      <purpose>Save a new item using stored procedure workspaceModules_Ins or update an existing item using stored procedure workspaceModules_Upd</purpose>
	'''  </method>
	''' -----------------------------------------------------------------------
	Public Function Save(ByVal workspaceModule As WorkspaceModulesInfo) As Boolean

		' A WorkspaceModuleID of 0 marks a new item. The insert sends no ID, and any other
		' value updates the row with that ID.
		If workspaceModule.WorkspaceModuleID = 0 Then
			'Make array of parameter objects, size = 2
			Dim arParams(1) As SqlParameter
			'initialize objects, assign values for insert and put objects into parameter array
			arParams(0) = New SqlParameter("@workspaceID", workspaceModule.WorkspaceID)
			arParams(1) = New SqlParameter("@Description", workspaceModule.Description)

			'cache parameter set
			SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "workspaceModules_Ins", arParams)

			SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, _
			CommandType.StoredProcedure, "workspaceModules_Ins", arParams)
		Else
			'Make array of parameter objects, size = 3
			Dim arParams(2) As SqlParameter
			'initialize objects, assign values for update and put objects into parameter array
			arParams(0) = New SqlParameter("@workspaceModuleID", workspaceModule.WorkspaceModuleID)
			arParams(1) = New SqlParameter("@workspaceID", workspaceModule.WorkspaceID)
			arParams(2) = New SqlParameter("@Description", workspaceModule.Description)

			'cache parameter set
			SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "workspaceModules_Upd", arParams)

			SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, _
			CommandType.StoredProcedure, "workspaceModules_Upd", arParams)
		End If
		' The result is True whenever both calls finish, because a database error surfaces as
		' an exception rather than False.
		Return True
	End Function
End Class
