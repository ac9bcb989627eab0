' Stand-in for the Jet OLE DB provider's data reader, over a Microsoft.Data.Sqlite reader.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Private ReadOnly mReader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            mReader = reader
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return mReader.HasRows
            End Get
        End Property

        ''' <summary>
        ''' SQLite keeps a DATETIME column as text; Jet hands it back as a Date.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim i As Integer = mReader.GetOrdinal(name)
                If Not mReader.IsDBNull(i) AndAlso mReader.GetDataTypeName(i) = "DATETIME" Then Return mReader.GetDateTime(i)
                Return mReader.GetValue(i)
            End Get
        End Property

        Public Function Read() As Boolean
            Return mReader.Read()
        End Function

        Public Sub Close()
            mReader.Close()
        End Sub
    End Class

End Namespace
