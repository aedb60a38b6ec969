' Reads, saves and deletes issue records through stored procedures, moving each row between a
' SqlDataReader and an IssuesInfo object. Both GetIssues overloads walk a reader and copy each
' column into a fresh IssuesInfo, mapping nulls to empty strings or 1/1/1900. They then close the
' reader and return a typed array. Save chooses insert or update from IssueID and turns 1/1/1900
' dates back into database nulls, so a record read here and saved unchanged keeps its null dates.
' Delete passes the id with the change stamp as UTF-8 bytes, and every call takes its connection
' from ConnectionSettings.cnString.
Imports Tracker.Info
Imports System
Imports System.Data.SqlClient

''' <summary>
''' Holds no fields of its own; each method builds its own command through SqlHelper, so the methods
''' can be called in any order.
''' </summary>
Public Class IssuesDB

#Region " Public Methods "
    ''' <summary>
    ''' Converts the string change stamp to bytes with UTF-8 and hands the id and bytes to
    ''' issues_Del as positional parameter values. The result is True whenever the call returns; an
    ''' exception from the database call propagates to the caller instead of producing False.
    ''' </summary>
    Public Function Delete(ByVal issuesID As Integer, ByVal changeStamp As String) As Boolean

        Dim byteChangeStamp() As Byte
        Dim encodingUTF8 As New System.Text.UTF8Encoding()
        byteChangeStamp = encodingUTF8.GetBytes(changeStamp)
        SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, "issues_Del", issuesID, byteChangeStamp)
        Return True
    End Function

    ''' <summary>
    ''' Returns every row of Issues_Sel with only the core issue columns; the description, name and
    ''' email fields of each IssuesInfo keep whatever values a new IssuesInfo starts with.
    ''' </summary>
    Public Function GetIssues() As IssuesInfo()

        Dim dr As SqlDataReader = SqlHelper.ExecuteReader(ConnectionSettings.cnString, CommandType.StoredProcedure, "Issues_Sel")
        Dim list As New ArrayList
        ' The first object is created before the loop and a new one after each Add, so each list
        ' entry is a separate instance; dropping the New after Add would make every entry the same
        ' object holding the last row.
        Dim o As IssuesInfo = New IssuesInfo()

        Try
        Do While dr.Read()
            ' Each column is read by name, so the procedure's result must contain every column
            ' listed here or the read throws; DBNull becomes an empty string for the non-date
            ' fields.
            o.IssueID = IIf(IsDBNull(dr("IssueID")), "", dr("IssueID"))
            o.WorkspaceID = IIf(IsDBNull(dr("WorkspaceID")), "", dr("WorkspaceID"))
            o.TypeID = IIf(IsDBNull(dr("TypeID")), "", dr("TypeID"))
            o.StatusID = IIf(IsDBNull(dr("StatusID")), "", dr("StatusID"))
            o.PriorityID = IIf(IsDBNull(dr("PriorityID")), "", dr("PriorityID"))
            o.ProductModuleID = IIf(IsDBNull(dr("ProductModuleID")), "", dr("ProductModuleID"))
            o.AssignedTo = IIf(IsDBNull(dr("AssignedTo")), "", dr("AssignedTo"))
            o.AssignedBy = IIf(IsDBNull(dr("AssignedBy")), "", dr("AssignedBy"))
            o.Title = IIf(IsDBNull(dr("Title")), "", dr("Title"))
            ' A null date comes back as 1/1/1900, and Save turns that value back into null on
            ' insert and update.
            o.DateAssigned = IIf(IsDBNull(dr("DateAssigned")), "1/1/1900", dr("DateAssigned"))
            o.DateDue = IIf(IsDBNull(dr("DateDue")), "1/1/1900", dr("DateDue"))
            o.DateStarted = IIf(IsDBNull(dr("DateStarted")), "1/1/1900", dr("DateStarted"))
            o.DateCompleted = IIf(IsDBNull(dr("DateCompleted")), "1/1/1900", dr("DateCompleted"))
            o.DateAdded = IIf(IsDBNull(dr("DateAdded")), "1/1/1900", dr("DateAdded"))
            o.EstimatedHours = IIf(IsDBNull(dr("EstimatedHours")), "", dr("EstimatedHours"))
            o.ActualHours = IIf(IsDBNull(dr("ActualHours")), "", dr("ActualHours"))
            o.Detail = IIf(IsDBNull(dr("Detail")), "", dr("Detail"))
            o.Resolution = IIf(IsDBNull(dr("Resolution")), "", dr("Resolution"))
            o.EstimatedProgress = IIf(IsDBNull(dr("EstimatedProgress")), "", dr("EstimatedProgress"))
            o.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
            list.Add(o)
            o = New IssuesInfo()
        Loop
        Finally
            ' Runs even if a column read throws partway through a row, so the reader is closed on
            ' both success and failure.
            dr.Close()
        End Try
        ' ToArray with the element type yields an IssuesInfo() rather than an Object(); with no
        ' rows the result is an empty array, not Nothing.
        Return CType(list.ToArray(GetType(IssuesInfo)), IssuesInfo())
    End Function

    ''' <summary>
    ''' Chooses one of six filtered procedures from IssueType, matched case-insensitively after
    ''' trimming, and passes ID as its single parameter. For example, " Status " becomes "status"
    ''' and runs Issues_Sel_ByIssueStatus with ID, so what ID refers to depends on the chosen
    ''' filter.
    ''' </summary>
    Public Function GetIssues(ByVal IssueType As String, ByVal ID As Int32) As IssuesInfo()

        Dim dr As SqlDataReader
        Select Case IssueType.ToLower.Trim
            Case "id"
                dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Issues_Sel_ByID", ID)
            Case "priority"
                dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Issues_Sel_ByIssuePriority", ID)
            Case "status"
                dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Issues_Sel_ByIssueStatus", ID)
            Case "type"
                dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Issues_Sel_ByIssueType", ID)
            Case "user"
                dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Issues_Sel_ByUser", ID)
            Case "workspace"
                dr = SqlHelper.ExecuteReader(ConnectionSettings.cnString, "Issues_Sel_ByWorkspace", ID)
            Case Else
                ' An unrecognised filter throws before any reader is opened, so nothing needs
                ' closing on this path.
                Throw New ApplicationException("Issue type not found")
        End Select
        Dim list As New ArrayList
        Dim o As IssuesInfo = New IssuesInfo()

        Try
        Do While dr.Read()
            o.IssueID = IIf(IsDBNull(dr("IssueID")), "", dr("IssueID"))
            o.WorkspaceID = IIf(IsDBNull(dr("WorkspaceID")), "", dr("WorkspaceID"))
            o.TypeID = IIf(IsDBNull(dr("TypeID")), "", dr("TypeID"))
            o.StatusID = IIf(IsDBNull(dr("StatusID")), "", dr("StatusID"))
            o.PriorityID = IIf(IsDBNull(dr("PriorityID")), "", dr("PriorityID"))
            o.ProductModuleID = IIf(IsDBNull(dr("ProductModuleID")), "", dr("ProductModuleID"))
            o.AssignedTo = IIf(IsDBNull(dr("AssignedTo")), "", dr("AssignedTo"))
            o.AssignedBy = IIf(IsDBNull(dr("AssignedBy")), "", dr("AssignedBy"))
            o.Title = IIf(IsDBNull(dr("Title")), "", dr("Title"))
            o.DateAssigned = IIf(IsDBNull(dr("DateAssigned")), "1/1/1900", dr("DateAssigned"))
            o.DateDue = IIf(IsDBNull(dr("DateDue")), "1/1/1900", dr("DateDue"))
            o.DateStarted = IIf(IsDBNull(dr("DateStarted")), "1/1/1900", dr("DateStarted"))
            o.DateCompleted = IIf(IsDBNull(dr("DateCompleted")), "1/1/1900", dr("DateCompleted"))
            o.DateAdded = IIf(IsDBNull(dr("DateAdded")), "1/1/1900", dr("DateAdded"))
            o.EstimatedHours = IIf(IsDBNull(dr("EstimatedHours")), "", dr("EstimatedHours"))
            o.ActualHours = IIf(IsDBNull(dr("ActualHours")), "", dr("ActualHours"))
            o.Detail = IIf(IsDBNull(dr("Detail")), "", dr("Detail"))
            o.Resolution = IIf(IsDBNull(dr("Resolution")), "", dr("Resolution"))
            o.EstimatedProgress = IIf(IsDBNull(dr("EstimatedProgress")), "", dr("EstimatedProgress"))
            o.ChangeStamp = IIf(IsDBNull(dr("ChangeStamp")), "", dr("ChangeStamp"))
            ' These six columns are read only in this overload, so every filtered procedure must
            ' return them; a procedure lacking one fails on the first row.
            o.IssuePriorityDescription = IIf(IsDBNull(dr("IssuePriorityDescription")), "", dr("IssuePriorityDescription"))
            o.IssueStatusDescription = IIf(IsDBNull(dr("IssueStatusDescription")), "", dr("IssueStatusDescription"))
            o.IssueTypeDescription = IIf(IsDBNull(dr("IssueTypeDescription")), "", dr("IssueTypeDescription"))
            o.FirstName = IIf(IsDBNull(dr("FirstName")), "", dr("FirstName"))
            o.LastName = IIf(IsDBNull(dr("LastName")), "", dr("LastName"))
            o.Email = IIf(IsDBNull(dr("Email")), "", dr("Email"))
            list.Add(o)
            o = New IssuesInfo()
        Loop
        Finally
            dr.Close()
        End Try
        Return CType(list.ToArray(GetType(IssuesInfo)), IssuesInfo())
    End Function

    Public Function Save(ByVal issues As IssuesInfo) As Boolean
        If (issues.IssueID = 0) Then
            Try
                ' The bound 17 is the upper index, giving 18 slots from 0 to 17; adding a
                ' parameter means raising the bound and shifting each later index.
                Dim myParamSet(17) As SqlParameter
                myParamSet(0) = New SqlParameter("@WorkspaceID", issues.WorkspaceID)
                myParamSet(1) = New SqlParameter("@TypeID", issues.TypeID)
                myParamSet(2) = New SqlParameter("@StatusID", issues.StatusID)
                myParamSet(3) = New SqlParameter("@PriorityID", issues.PriorityID)
                myParamSet(4) = New SqlParameter("@ProductModuleID", issues.ProductModuleID)
                myParamSet(5) = New SqlParameter("@AssignedTo", issues.AssignedTo)
                myParamSet(6) = New SqlParameter("@AssignedBy", issues.AssignedBy)
                myParamSet(7) = New SqlParameter("@Title", issues.Title)

                ' Only the four workflow dates get the 1/1/1900-to-null mapping; DateAdded is
                ' always sent as its own value, so a DateAdded of 1/1/1900 is stored as that date.
                If issues.DateAssigned = CDate("1/1/1900") Then
                    myParamSet(8) = New SqlParameter("@DateAssigned", DBNull.Value)
                Else
                    myParamSet(8) = New SqlParameter("@DateAssigned", issues.DateAssigned)
                End If

                If issues.DateDue = CDate("1/1/1900") Then
                    myParamSet(9) = New SqlParameter("@DateDue", DBNull.Value)
                Else
                    myParamSet(9) = New SqlParameter("@DateDue", issues.DateDue)
                End If

                If issues.DateStarted = CDate("1/1/1900") Then
                    myParamSet(10) = New SqlParameter("@DateStarted", DBNull.Value)
                Else
                    myParamSet(10) = New SqlParameter("@DateStarted", issues.DateStarted)
                End If

                If issues.DateCompleted = CDate("1/1/1900") Then
                    myParamSet(11) = New SqlParameter("@DateCompleted", DBNull.Value)
                Else
                    myParamSet(11) = New SqlParameter("@DateCompleted", issues.DateCompleted)
                End If

                myParamSet(12) = New SqlParameter("@DateAdded", issues.DateAdded)
                myParamSet(13) = New SqlParameter("@EstimatedHours", issues.EstimatedHours)
                myParamSet(14) = New SqlParameter("@ActualHours", issues.ActualHours)
                myParamSet(15) = New SqlParameter("@Detail", issues.Detail)
                myParamSet(16) = New SqlParameter("@Resolution", issues.Resolution)
                myParamSet(17) = New SqlParameter("@EstimatedProgress", issues.EstimatedProgress)

                ' The filled parameter set is registered with the helper's cache under this
                ' connection string and procedure name before the same array is used to run the
                ' insert.
                SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "Issues_Ins", myParamSet)
                SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "Issues_Ins", myParamSet)
            Catch ex As Exception
                Dim strError As String = ex.Message
                ' Only the insert branch wraps failures, rethrowing a new ApplicationException
                ' that carries the message alone; the update branch lets the original exception
                ' through unchanged.
                Throw New ApplicationException(ex.Message)
            End Try
        Else
            ' The update set puts @IssueID at index 0, so every other field sits one index higher
            ' than in the insert set, and the array needs 19 slots.
            Dim myParamSet(18) As SqlParameter
            myParamSet(0) = New SqlParameter("@IssueID", issues.IssueID)
            myParamSet(1) = New SqlParameter("@WorkspaceID", issues.WorkspaceID)
            myParamSet(2) = New SqlParameter("@TypeID", issues.TypeID)
            myParamSet(3) = New SqlParameter("@StatusID", issues.StatusID)
            myParamSet(4) = New SqlParameter("@PriorityID", issues.PriorityID)
            myParamSet(5) = New SqlParameter("@ProductModuleID", issues.ProductModuleID)
            myParamSet(6) = New SqlParameter("@AssignedTo", issues.AssignedTo)
            myParamSet(7) = New SqlParameter("@AssignedBy", issues.AssignedBy)
            myParamSet(8) = New SqlParameter("@Title", issues.Title)
            If issues.DateAssigned = CDate("1/1/1900") Then
                myParamSet(9) = New SqlParameter("@DateAssigned", DBNull.Value)
            Else
                myParamSet(9) = New SqlParameter("@DateAssigned", issues.DateAssigned)
            End If
            If issues.DateDue = CDate("1/1/1900") Then
                myParamSet(10) = New SqlParameter("@DateDue", DBNull.Value)
            Else
                myParamSet(10) = New SqlParameter("@DateDue", issues.DateDue)
            End If
            If issues.DateStarted = CDate("1/1/1900") Then
                myParamSet(11) = New SqlParameter("@DateStarted", DBNull.Value)
            Else
                myParamSet(11) = New SqlParameter("@DateStarted", issues.DateStarted)
            End If
            If issues.DateCompleted = CDate("1/1/1900") Then
                myParamSet(12) = New SqlParameter("@DateCompleted", DBNull.Value)
            Else
                myParamSet(12) = New SqlParameter("@DateCompleted", issues.DateCompleted)
            End If
            ' As on insert, DateAdded is passed through without the null mapping applied to the
            ' other dates.
            myParamSet(13) = New SqlParameter("@DateAdded", issues.DateAdded)
            myParamSet(14) = New SqlParameter("@EstimatedHours", issues.EstimatedHours)
            myParamSet(15) = New SqlParameter("@ActualHours", issues.ActualHours)
            myParamSet(16) = New SqlParameter("@Detail", issues.Detail)
            myParamSet(17) = New SqlParameter("@Resolution", issues.Resolution)
            myParamSet(18) = New SqlParameter("@EstimatedProgress", issues.EstimatedProgress)

            ' Caches and then executes under Issues_Upd, following the same two steps as the
            ' insert branch.
            SqlHelperParameterCache.CacheParameterSet(ConnectionSettings.cnString, "Issues_Upd", myParamSet)
            SqlHelper.ExecuteNonQuery(ConnectionSettings.cnString, CommandType.StoredProcedure, "Issues_Upd", myParamSet)
        End If
        ' Reached after either branch completes; a failure surfaces as an exception, never as a
        ' False result.
        Return True
    End Function

#End Region

End Class
