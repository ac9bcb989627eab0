''' <summary>
''' Each call returns a new, unopened connection, and callers open and close it themselves.
''' |DataDirectory| resolves from the AppDomain DataDirectory setting, or from the application base
''' folder when that setting is unset.
''' </summary>
Public Class SaTDB

    ' uses membership database to get connection

    Public Shared Function GetConnection() As OleDb.OleDbConnection
        ' Building the connection does not open the file, so a missing database surfaces when the
        ' caller calls Open.
        Try

            'The provider specifies which version of the MS Access database engine (or JET Engine) will be used
            'to access the database, the data source is a relative address (the application is assumed to be
            'running in a \bin\debug folder. The"|DataDirectory|" indicates the folder the database should be 
            'in (typically \App_Data

            Dim connectionString As String =
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\SaTDB.mdb"

            ' Return the connection
            Return New OleDb.OleDbConnection(connectionString)

            'Deal with exception
        Catch oleDbex As OleDb.OleDbException
            Throw oleDbex

        End Try

    End Function

End Class
