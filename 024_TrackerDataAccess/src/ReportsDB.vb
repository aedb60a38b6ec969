' Runs the stored procedure named by ReportName and returns its results as a DataSet.
Imports System.Data.SqlClient
Imports Tracker.Info

Public Class ReportsDB
    Public Function GetReport(ByVal ReportName As String) As DataSet
        Return SqlHelper.ExecuteDataset(cnString, CommandType.StoredProcedure, ReportName)
    End Function

End Class
