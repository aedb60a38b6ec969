' Reads and writes history records through stored procedures called with SqlHelper, all against
' the connection string held in ConnectionSettings.cnString. Five read methods each run one select
' procedure (all rows, by ID, by user, by issue or by workspace), copy each row into a HistoryInfo
' with database nulls replaced by "", and return a typed array. Save inserts or updates depending
' on whether HistoryID is set, and Delete removes a row. Updates and deletes send the ChangeStamp
' string to the database as UTF-8 bytes. Apart from that connection string, no state is kept
' between calls.
Imports System
Imports Tracker.Info
Imports System.Data
Imports System.Data.SqlClient

Public Class HistoryDB
  ''' <summary>
  ''' Encodes changeStamp as UTF-8 bytes and passes historyID and those bytes positionally to
  ''' history_Del. The method returns True whenever the call does not throw, so the result says
  ''' nothing about how many rows were removed.
  ''' </summary>
  Public Function Delete(ByVal historyID As Integer, ByVal changeStamp As String) As Boolean

    Dim encoder As New System.Text.UTF8Encoding
    Dim arrChangeStamp As Byte() = encoder.GetBytes(changeStamp)


    SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, "history_Del", _
      historyID, arrChangeStamp)

    Return True
  End Function


  ''' <summary>
  ''' Loads every row returned by History_Sel.
  ''' </summary>
  Public Function GetHistory() As HistoryInfo()
    Dim dr As SqlDataReader =  _
      SqlHelper.ExecuteReader(ConnectionSettings.cnString, "History_Sel")

    Dim list As New ArrayList
    Dim historyInfo As HistoryInfo

    Do While dr.Read()
      historyInfo = New HistoryInfo()
      ' IIf evaluates both of its value arguments before choosing one, so the column is read even
      ' when it is null. The boolean test only decides which value is assigned.
      historyInfo.HistoryID = IIf(IsDBNull(dr("HistoryID")), _
        "", dr("HistoryID"))
      historyInfo.IssueID = IIf(IsDBNull(dr("IssueID")), _
        "", dr("IssueID"))
      historyInfo.Description = IIf(IsDBNull(dr("Description")), _
        "", dr("Description"))
      historyInfo.DateAdded = IIf(IsDBNull(dr("DateAdded")), _
        "", dr("DateAdded"))
      historyInfo.UserID = IIf(IsDBNull(dr("UserID")), _
        "", dr("UserID"))
      historyInfo.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), _
        "", dr("ChangeStamp"))

      list.Add(historyInfo)
    Loop
    ' The reader is closed only after every row has been copied into the list, because the
    ' returned array is built from that list.
    dr.Close()

    ' Converting with the HistoryInfo element type gives a typed array rather than Object(). When
    ' no rows are read, the result is an empty array, not Nothing.
    Return CType(list.ToArray(GetType(HistoryInfo)), HistoryInfo())
  End Function


  ''' <summary>
  ''' historyID is passed as an Object, so any value the procedure accepts can be used. Every row
  ''' that History_Sel_ByID returns comes back in the array.
  ''' </summary>
  Public Function GetHistory(ByVal historyID As Object) As HistoryInfo()
    Dim dr As SqlDataReader = _
      SqlHelper.ExecuteReader(ConnectionSettings.cnString, "History_Sel_ByID", historyID)

    Dim list As New ArrayList
    Dim historyInfo As HistoryInfo

    Do While dr.Read()
      historyInfo = New HistoryInfo()
      historyInfo.HistoryID = IIf(IsDBNull(dr("HistoryID")), _
        "", dr("HistoryID"))
      historyInfo.IssueID = IIf(IsDBNull(dr("IssueID")), _
        "", dr("IssueID"))
      historyInfo.Description = IIf(IsDBNull(dr("Description")), _
        "", dr("Description"))
      historyInfo.DateAdded = IIf(IsDBNull(dr("DateAdded")), _
        "", dr("DateAdded"))
      historyInfo.UserID = IIf(IsDBNull(dr("UserID")), _
        "", dr("UserID"))
      historyInfo.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), _
        "", dr("ChangeStamp"))

      list.Add(historyInfo)
    Loop
    dr.Close()

    Return CType(list.ToArray(GetType(HistoryInfo)), HistoryInfo())
  End Function

  ''' <summary>
  ''' Same row mapping as GetHistory, filtered by History_SelByUserID on userID.
  ''' </summary>
  Public Function GetHistoryByUser(ByVal userID As Object) As HistoryInfo()
    Dim dr As SqlDataReader =  _
        SqlHelper.ExecuteReader(ConnectionSettings.cnString, "History_SelByUserID", userID)

    Dim list As New ArrayList
    Dim historyInfo As HistoryInfo

    Do While dr.Read()
      historyInfo = New HistoryInfo()
      historyInfo.HistoryID = IIf(IsDBNull(dr("HistoryID")), _
        "", dr("HistoryID"))
      historyInfo.IssueID = IIf(IsDBNull(dr("IssueID")), _
        "", dr("IssueID"))
      historyInfo.Description = IIf(IsDBNull(dr("Description")), _
        "", dr("Description"))
      historyInfo.DateAdded = IIf(IsDBNull(dr("DateAdded")), _
        "", dr("DateAdded"))
      historyInfo.UserID = IIf(IsDBNull(dr("UserID")), _
        "", dr("UserID"))
      historyInfo.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), _
        "", dr("ChangeStamp"))

      list.Add(historyInfo)
    Loop
    dr.Close()

    Return CType(list.ToArray(GetType(HistoryInfo)), HistoryInfo())
  End Function

 
  ''' <summary>
  ''' Same row mapping, filtered by History_SelByIssueID on issueID.
  ''' </summary>
  Public Function GetHistoryByIssue(ByVal issueID As Object) As HistoryInfo()
    Dim dr As SqlDataReader =  _
      SqlHelper.ExecuteReader(ConnectionSettings.cnString, "History_SelByIssueID", issueID)

    Dim list As New ArrayList
    Dim historyInfo As HistoryInfo

    Do While dr.Read()
      historyInfo = New HistoryInfo()
      historyInfo.HistoryID = IIf(IsDBNull(dr("HistoryID")), _
        "", dr("HistoryID"))
      historyInfo.IssueID = IIf(IsDBNull(dr("IssueID")), _
        "", dr("IssueID"))
      historyInfo.Description = IIf(IsDBNull(dr("Description")), _
        "", dr("Description"))
      historyInfo.DateAdded = IIf(IsDBNull(dr("DateAdded")), _
        "", dr("DateAdded"))
      historyInfo.UserID = IIf(IsDBNull(dr("UserID")), _
        "", dr("UserID"))
      historyInfo.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), _
        "", dr("ChangeStamp"))

      list.Add(historyInfo)
    Loop
    dr.Close()

    Return CType(list.ToArray(GetType(HistoryInfo)), HistoryInfo())
  End Function

  ''' <summary>
  ''' Same row mapping, filtered by History_SelByWorkspaceID on workspaceID.
  ''' </summary>
  Public Function GetHistoryByWorkspace(ByVal workspaceID As Object) As HistoryInfo()
    Dim dr As SqlDataReader = _
      SqlHelper.ExecuteReader(ConnectionSettings.cnString, "History_SelByWorkspaceID", workspaceID)

    Dim list As New ArrayList
    Dim historyInfo As HistoryInfo

    Do While dr.Read()
      historyInfo = New HistoryInfo()
      historyInfo.HistoryID = IIf(IsDBNull(dr("HistoryID")), _
        "", dr("HistoryID"))
      historyInfo.IssueID = IIf(IsDBNull(dr("IssueID")), _
        "", dr("IssueID"))
      historyInfo.Description = IIf(IsDBNull(dr("Description")), _
        "", dr("Description"))
      historyInfo.DateAdded = IIf(IsDBNull(dr("DateAdded")), _
        "", dr("DateAdded"))
      historyInfo.UserID = IIf(IsDBNull(dr("UserID")), _
        "", dr("UserID"))
      historyInfo.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), _
        "", dr("ChangeStamp"))

      list.Add(historyInfo)
    Loop
    dr.Close()

    Return CType(list.ToArray(GetType(HistoryInfo)), HistoryInfo())
  End Function

  ''' <summary>
  ''' A HistoryID equal to Nothing (the default value of its type) means the record is new and is
  ''' inserted. Any other value means an update of an existing row. The method returns True whenever
  ''' no exception is raised.
  ''' </summary>
  Public Function Save(ByVal history As HistoryInfo) As Boolean
    If history.HistoryID = Nothing Then
      Dim params(4) As SqlParameter
      params(0) = New SqlParameter("@IssueID", history.IssueID)
      params(1) = New SqlParameter("@Description", history.Description)
      params(2) = New SqlParameter("@DateAdded", history.DateAdded)
      params(3) = New SqlParameter("@UserID", history.UserID)

      ' The parameter set is stored in the cache under the connection string and procedure name
      ' before the same array is used to run History_Ins.
      SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, _
        "History_Ins", params)
      SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "History_Ins", params)
    Else
      ' An update also carries HistoryID, to identify the row, and the ChangeStamp, which is
      ' compared against the stored value.
      Dim params(6) As SqlParameter
      params(0) = New SqlParameter("@HistoryID", history.HistoryID)
      params(1) = New SqlParameter("@IssueID", history.IssueID)
      params(2) = New SqlParameter("@Description", history.Description)
      params(3) = New SqlParameter("@DateAdded", history.DateAdded)
      params(4) = New SqlParameter("@UserID", history.UserID)

      Dim encoder As New System.Text.UTF8Encoding
      ' The same UTF-8 encoding is used here as in Delete, so a given ChangeStamp string reaches
      ' History_Upd and history_Del as identical bytes.
      Dim arrChangeStamp As Byte() = encoder.GetBytes(history.ChangeStamp)
      params(5) = New SqlParameter("@ChangeStamp", arrChangeStamp)


      ' Caching the parameter set here mirrors the insert branch, keyed on History_Upd.
      SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, _
         "History_Upd", params)
      SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "History_Upd", params)
    End If

    Return True
  End Function

End Class
