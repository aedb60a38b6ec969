Imports System.Data


Namespace DataAccessTier
    ''' <summary>
    ''' Runs queries through three factory methods that each provider subclass supplies, so this
    ''' class and its callers only touch the IDb interfaces.
    ''' </summary>
    Public MustInherit Class GenericDataAccess
        Private sConnect As String
        Protected MustOverride Function CreateConnection(ByVal connectInfo As String) As IDbConnection

        Protected MustOverride Function CreateCommand(ByVal sql As String, ByVal dbConn As IDbConnection) As IDbCommand

        Protected MustOverride Function CreateAdapter(ByVal dbCmd As IDbCommand) As IDbDataAdapter

        Public Sub New(ByVal ConnectionString As String)
            sConnect = ConnectionString
        End Sub

        Public Function SelectQuery(ByVal sql As String) As DataSet
            Dim ds As New DataSet()
            Dim dbConn As IDbConnection = Nothing

            Try
                ' The connection, then the command, then the adapter are created in this order
                ' because each factory takes the object made before it.
                dbConn = CreateConnection(sConnect)
                Dim sqlCmd As IDbCommand = CreateCommand(sql, dbConn)
                Dim da As IDbDataAdapter = CreateAdapter(sqlCmd)
                dbConn.Open()
                da.Fill(ds)
            Catch ex As Exception
                ' Any failure, from creating the connection through Fill, is rethrown wrapped with
                ' the SQL text.
                Throw New DataAccessException(ex, sql)
            Finally
                ' Errors from Close are swallowed, including the null reference when
                ' CreateConnection failed before dbConn was set, so Finally cannot replace the
                ' wrapped exception.
                Try
                    dbConn.Close()
                Catch ex As Exception
                End Try
            End Try
            Return ds
        End Function 'SelectQuery

    End Class 'GenericDataAccess
End Namespace
