Imports System.Data
Imports System.Data.OleDb


Namespace DataAccessTier
    ''' <summary>
    ''' Supplies OleDb connection, command and adapter objects to GenericDataAccess and passes the
    ''' connection string through unchanged.
    ''' </summary>
    Public Class MSAccess2000DB
        Inherits GenericDataAccess
        Public Sub New(ByVal ConnectionString As String)

            MyBase.New(ConnectionString)

        End Sub 'New

        Protected Overrides Function CreateAdapter(ByVal dbCmd As IDbCommand) As IDbDataAdapter

            ' DirectCast needs an OleDbCommand, which holds when the command came from
            ' CreateCommand below; any other type throws InvalidCastException.
            Return New OleDbDataAdapter(DirectCast(dbCmd, OleDbCommand))
        End Function 'CreateAdapter

        Protected Overrides Function CreateCommand(ByVal sql As String, ByVal dbConn As IDbConnection) As IDbCommand

            Return New OleDbCommand(sql, DirectCast(dbConn, OleDbConnection))
        End Function 'CreateCommand


        ''' <summary>
        ''' Only constructs the connection; SelectQuery opens and closes it.
        ''' </summary>
        Protected Overrides Function CreateConnection(ByVal connectInfo As String) As IDbConnection

            Return New OleDbConnection(connectInfo)
        End Function 'CreateConnection
    End Class 'MSAccess2000DB
End Namespace
