' Stand-in for the Jet OLE DB provider's connection: it opens the Data Source file as a SQLite
' database through Microsoft.Data.Sqlite.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly mPath As String

        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim dataDirectory As String = If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), AppContext.BaseDirectory)
            mPath = CStr(builder("Data Source")).Replace("|DataDirectory|", dataDirectory).Replace("\"c, Path.DirectorySeparatorChar)
            Sqlite = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = mPath, .Pooling = False}.ToString)
        End Sub

        ''' <summary>
        ''' A database that does not exist yet is made from the schema script of the same name in
        ''' the application's folder, e.g. SaTDB.sql for SaTDB.mdb.
        ''' </summary>
        Public Sub Open()
            Dim isNew As Boolean = Not File.Exists(mPath)
            Try
                Sqlite.Open()
                If isNew Then
                    Using cmd As SqliteCommand = Sqlite.CreateCommand()
                        cmd.CommandText = File.ReadAllText(Path.Combine(AppContext.BaseDirectory, Path.ChangeExtension(Path.GetFileName(mPath), ".sql")))
                        cmd.ExecuteNonQuery()
                    End Using
                End If
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

End Namespace
