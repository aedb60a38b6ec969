' Fetches a named report as a DataSet, either from the web service through a signed proxy or from
' ReportsDB on the LAN, after reloading settings. Service errors are published and rethrown as
' ApplicationException, and an unrecognised connection type returns Nothing.
Imports Tracker.Info
Imports Tracker.DataAccess

<Serializable()> _
Public Class Reports
    Inherits App

    Public Function GetReport(ByVal ReportName As String) As DataSet
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetReport(ReportName)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objReportsDB As New Tracker.DataAccess.ReportsDB
                    Return objReportsDB.GetReport(ReportName)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function
End Class
