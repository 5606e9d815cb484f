' Stand-in for the Jet OLE DB provider, which does not exist here. It holds only the members that
' ERMdata calls and hands their work to SQLite through Mono.Data.Sqlite. The database file is the
' Data Source of the connection string; when it does not exist yet, it is created from the script
' RememberAll.sql in the same folder.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection
        Private ReadOnly _file As String

        Public Sub New(ByVal connectionString As String)
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim.ToLower = "data source" Then
                    _file = pair(1).Trim.Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
            Connection = New SqliteConnection("Data Source=" & _file)
        End Sub

        Public Sub Open()
            Dim isNew As Boolean = Not IO.File.Exists(_file)
            Connection.Open()
            If isNew Then
                Dim script As String = IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetDirectoryName(_file), "RememberAll.sql"))
                Using cmd As New SqliteCommand(script, Connection)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly _command As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            _command = New SqliteCommand(sql, connection.Connection)
        End Sub

        Public Function ExecuteScalar() As Object
            Return _command.ExecuteScalar()
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return _command.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly _adapter As SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            _adapter = New SqliteDataAdapter(sql, connection.Connection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return _adapter.Fill(dataSet)
        End Function
    End Class

End Namespace
