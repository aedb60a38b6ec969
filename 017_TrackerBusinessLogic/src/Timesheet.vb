' Reads, saves and deletes timesheets through either the web service or TimesheetDB, selected by
' TypeOfConnection once GetConnectionString has reloaded settings. Web-service failures are
' published and rethrown as ApplicationException, while LAN failures propagate as thrown.
' Unrecognised connection types make each method return Nothing or False.
Imports Tracker.Info
Imports Tracker.DataAccess

<Serializable()> _
Public Class Timesheet

    Inherits App

    Public Overloads Function GetTimesheet(ByVal TimesheetType As String, ByVal ID As Integer) As TimesheetInfo()
        If GetConnectionString Then
            ' TimesheetType arrives as a numeric string and is turned into the name of the
            ' TimesheetTypeList member with that value; for example, "2" becomes the name of the
            ' member whose value is 2. A non-numeric string makes Convert.ToInt32 throw, and a
            ' number with no matching member gives Nothing. Both paths receive the name, not the
            ' number.
            Dim myEnumType As Type = GetType(TimesheetTypeList)
            Dim val As String = System.Enum.GetName(myEnumType, Convert.ToInt32(TimesheetType))
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetTimesheets(val, ID)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objTimesheetDB As New Tracker.DataAccess.TimesheetDB
                    Return objTimesheetDB.GetTimesheet(val, ID)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function


    ''' <summary>
    ''' No declared return type, so it returns Object from SaveTimesheet or TimesheetDB.Save, or
    ''' Nothing.
    ''' </summary>
    Public Overloads Function Save(ByVal timesheet As TimesheetInfo)
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.SaveTimesheet(timesheet)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objTimesheetDB As New Tracker.DataAccess.TimesheetDB
                    Return objTimesheetDB.Save(timesheet)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function

    ''' <summary>
    ''' Returns False both when the delete itself reports False and when no branch matched.
    ''' </summary>
    Public Function DeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String) As Boolean
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.DeleteTimesheet(timesheetID, changeStamp)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objTimesheetDB As New Tracker.DataAccess.TimesheetDB
                    Return objTimesheetDB.Delete(timesheetID, changeStamp)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else

        End If
    End Function
End Class
