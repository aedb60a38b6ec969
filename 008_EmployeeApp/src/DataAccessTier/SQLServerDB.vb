Imports System.Data
Imports System.Data.SqlClient
Namespace DataAccessTier
    ''' <summary>
    ''' Supplies SqlClient objects to GenericDataAccess and hands the connection string to the base
    ''' constructor as given.
    ''' </summary>
    Public Class SQLServerDB
        Inherits GenericDataAccess
        Public Sub New(ByVal ConnectionString As String)

            MyBase.New(ConnectionString)

        End Sub 'New

        ''' <summary>
        ''' Only builds the SqlConnection; opening and closing stay in SelectQuery.
        ''' </summary>
        Protected Overrides Function CreateConnection(ByVal connectInfo As String) As IDbConnection

            Return New SqlConnection(connectInfo)
        End Function 'CreateConnection

        Protected Overrides Function CreateCommand(ByVal sql As String, ByVal dbConn As IDbConnection) As IDbCommand

            ' The cast holds because dbConn comes from CreateConnection above; a connection of
            ' another type would throw InvalidCastException.
            Return New SqlCommand(sql, DirectCast(dbConn, SqlConnection))
        End Function 'CreateCommand

        Protected Overrides Function CreateAdapter(ByVal dbCmd As IDbCommand) As IDbDataAdapter

            Return New SqlDataAdapter(DirectCast(dbCmd, SqlCommand))
        End Function 'CreateAdapter
    End Class 'SQLServerDB
End Namespace
