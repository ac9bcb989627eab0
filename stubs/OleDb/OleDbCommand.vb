' Stand-in for the Jet OLE DB provider's command, its parameters and its exception, run through
' Microsoft.Data.Sqlite.
Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Private ReadOnly mSql As String
        Private ReadOnly mConnection As OleDbConnection

        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            mSql = sql
            mConnection = connection
        End Sub

        ''' <summary>
        ''' OLE DB binds each ? by position and Microsoft.Data.Sqlite binds by name, so the marks
        ''' become @p1, @p2, ... in the order of the Add calls.
        ''' </summary>
        Private Function Prepare() As SqliteCommand
            Dim parts() As String = mSql.Split("?"c)
            Dim cmd As SqliteCommand = mConnection.Sqlite.CreateCommand()
            cmd.CommandText = parts(0)
            For i = 1 To parts.Length - 1
                cmd.CommandText &= "@p" & i & parts(i)
                cmd.Parameters.AddWithValue("@p" & i, Parameters(i - 1).BoundValue)
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Try
                Return New OleDbDataReader(Prepare().ExecuteReader(behavior))
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Function ExecuteNonQuery() As Integer
            Try
                Return Prepare().ExecuteNonQuery()
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Function ExecuteScalar() As Object
            Try
                Return Prepare().ExecuteScalar()
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As OleDbParameter
            Get
                Return Find(Function(p) p.ParameterName = name)
            End Get
        End Property

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim parameter As New OleDbParameter With {.ParameterName = name, .Value = value}
            Add(parameter)
            Return parameter
        End Function
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
        Public Property DbType As DbType

        ''' <summary>
        ''' Nothing is sent as NULL, and a DbType.Date value keeps its date only, as Jet's date
        ''' parameters do, so a due date reads back and matches as the same Date.
        ''' </summary>
        Friend ReadOnly Property BoundValue As Object
            Get
                If Value Is Nothing Then Return DBNull.Value
                If DbType = DbType.Date AndAlso TypeOf Value Is Date Then Return CDate(Value).Date
                Return Value
            End Get
        End Property
    End Class

    Public Class OleDbException
        Inherits Common.DbException

        Friend Sub New(ByVal inner As SqliteException)
            MyBase.New(inner.Message, inner)
        End Sub
    End Class

End Namespace
