' Stand-in for the Jet OLEDB provider (Microsoft.Jet.OLEDB.4.0, Windows only) behind
' System.Data.OleDb: just the members renovationi80 calls, compiled into that project, where
' they take precedence over System.Data's. It hands the SQL and its "?" parameters to SQLite
' (Mono.Data.Sqlite) on the file that the connection string's Data Source names.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim dataSource As String = ""
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    dataSource = pair(1).Trim().Replace("\", IO.Path.DirectorySeparatorChar)
                End If
            Next
            Connection = New SqliteConnection("Data Source=" & dataSource & ";FailIfMissing=True")
        End Sub

        ''' <summary>
        ''' Opening a connection that is already open throws, as Jet's does.
        ''' </summary>
        Public Sub Open()
            If Connection.State <> ConnectionState.Closed Then
                Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            End If
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>
        ''' Parameters are positional: the name is ignored and each value fills the next "?".
        ''' </summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As Object
            Values.Add(value)
            Return value
        End Function
    End Class

    Public Class OleDbCommand
        Public ReadOnly Parameters As New OleDbParameterCollection
        Friend CommandText As String
        Friend Connection As OleDbConnection
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public ReadOnly SelectCommand As New OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand.CommandText = selectCommandText
            SelectCommand.Connection = selectConnection
        End Sub

        ''' <summary>
        ''' A closed connection is opened for the fill and closed after it; an open one stays open.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Dim connection As SqliteConnection = SelectCommand.Connection.Connection
            Dim wasClosed As Boolean = connection.State = ConnectionState.Closed
            If wasClosed Then connection.Open()
            Try
                Using command As New SqliteCommand(SelectCommand.CommandText, connection)
                    For Each value As Object In SelectCommand.Parameters.Values
                        command.Parameters.Add(New SqliteParameter With {.Value = value})
                    Next
                    Using adapter As New SqliteDataAdapter(command)
                        Return adapter.Fill(dataSet)
                    End Using
                End Using
            Finally
                If wasClosed Then connection.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
