Namespace DataAccessTier
    ''' <summary>
    ''' Wraps a query failure together with the SQL text that was running, so callers get both in
    ''' one message.
    ''' </summary>
    Public Class DataAccessException
        Inherits ApplicationException

        Private sql As String

        Public Sub New(ByVal innerEx As Exception, ByVal sql As String)
            MyBase.New("Data Access Error:", innerEx)
            Me.sql = sql
        End Sub

        Public Overrides ReadOnly Property Message() As String
            Get
                Dim msg As String = MyBase.Message
                Dim iex As Exception = Me.InnerException
                ' Walks the whole InnerException chain, adding each nested message after a single
                ' space.
                Do While Not iex Is Nothing
                    msg = msg + " " + iex.Message
                    iex = iex.InnerException
                Loop
                ' The SQL goes in quotes after a blank line, apart from the error text.
                msg = msg + ControlChars.CrLf + ControlChars.CrLf + "Trying to execute SQL='" + sql + "'"
                Return msg
            End Get
        End Property
    End Class 'DataAccessException
End Namespace
