' Stand-in for the OLE DB provider with the Access engine (Provider=Microsoft.ACE.OLEDB.12.0), which
' Mono does not implement and which cannot be had here. It has only the members that src/Form1.vb
' calls: it takes the file from the connection string's Data Source and hands the SQL as given, with
' the values for its ? marks, to SQLite through Mono.Data.Sqlite, so the rows come from that file.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder
            builder.ConnectionString = connectionString
            ' FailIfMissing: a file that does not exist is an error, not a new empty database.
            Sqlite = New Mono.Data.Sqlite.SqliteConnection("Data Source=" + CStr(builder("Data Source")) + ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property CommandType As CommandType
        Public ReadOnly Property Parameters As New OleDbParameterCollection
        Friend ReadOnly Connection As OleDbConnection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub
    End Class

    ' The values for the ? marks of the SQL, in their order; as with OLE DB, the names play no part.
    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using command As New Mono.Data.Sqlite.SqliteCommand(SelectCommand.CommandText, SelectCommand.Connection.Sqlite)
                For Each value As Object In SelectCommand.Parameters.Values
                    command.Parameters.AddWithValue(Nothing, value)
                Next
                Using adapter As New Mono.Data.Sqlite.SqliteDataAdapter(command)
                    Return adapter.Fill(dataSet, srcTable)
                End Using
            End Using
        End Function
    End Class

End Namespace
