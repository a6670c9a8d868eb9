' Stand-in for the Access (Jet) OLE DB provider: Mono's System.Data.OleDb throws on every call, so
' these classes keep the System.Data.OleDb names the program uses and hand the work on to SQLite
' through Mono.Data.Sqlite. The .mdb files named in the connection strings are SQLite files.
' Only the members the program calls are here.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As Mono.Data.Sqlite.SqliteConnection
        Private ReadOnly _cadena As String

        ' Takes a Jet connection string and opens its Data Source as an SQLite file.
        Public Sub New(ByVal cadena As String)
            _cadena = cadena
            Dim ruta As String = ""
            For Each parte As String In cadena.Split(";"c)
                If parte.Trim.StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then ruta = parte.Substring(parte.IndexOf("="c) + 1).Trim
            Next
            Sqlite = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & ruta.Replace("\"c, IO.Path.DirectorySeparatorChar) & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property ConnectionString As String
            Get
                Return _cadena
            End Get
        End Property

        Public ReadOnly Property DataSource As String
            Get
                Return Sqlite.DataSource
            End Get
        End Property

        ' Jet has no catalogue name, so Database is empty, as with an Access file.
        Public ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Sub Open()
            If Sqlite.State <> ConnectionState.Open Then Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Comando As Mono.Data.Sqlite.SqliteCommand

        Public Sub New(ByVal sql As String, ByVal conexion As OleDbConnection)
            Comando = New Mono.Data.Sqlite.SqliteCommand(sql, conexion.Sqlite)
            Parameters = New OleDbParameterCollection(Comando)
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection

        ' Opens the connection for the call when it is closed, as the data adapter does.
        Public Function ExecuteNonQuery() As Integer
            Dim abierta As Boolean = Comando.Connection.State = ConnectionState.Open
            If Not abierta Then Comando.Connection.Open()
            Try
                Return Comando.ExecuteNonQuery()
            Finally
                If Not abierta Then Comando.Connection.Close()
            End Try
        End Function
    End Class

    ' OLE DB binds ? markers by position; SQLite takes ? markers by position as well.
    Public Class OleDbParameterCollection
        Private ReadOnly _comando As Mono.Data.Sqlite.SqliteCommand

        Friend Sub New(ByVal comando As Mono.Data.Sqlite.SqliteCommand)
            _comando = comando
        End Sub

        Public Sub AddWithValue(ByVal nombre As String, ByVal valor As Object)
            _comando.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = valor})
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(ByVal sql As String, ByVal conexion As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, conexion)
        End Sub

        Public Function Fill(ByVal datos As DataSet, ByVal tabla As String) As Integer
            Return New Mono.Data.Sqlite.SqliteDataAdapter(SelectCommand.Comando).Fill(datos, tabla)
        End Function

        Public Function Fill(ByVal tabla As DataTable) As Integer
            Return New Mono.Data.Sqlite.SqliteDataAdapter(SelectCommand.Comando).Fill(tabla)
        End Function
    End Class

End Namespace
