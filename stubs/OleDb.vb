' Stand-in for System.Data.OleDb: the Jet/ACE OLE DB provider is a Windows part that can't be
' had here. It holds only the members the program calls and hands the work on to SQLite through
' Mono.Data.Sqlite: the data source of the connection string is the SQLite file, made from the
' SQL script of the same name beside it (calculate_kv.sql) where it is missing. "mode=read"
' opens it read-only; provider and password are not used.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly file As String

        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            file = CStr(builder("data source")).Trim()
            Dim read_only As Boolean = builder.ContainsKey("mode") AndAlso CStr(builder("mode")).Trim() = "read"
            Sqlite = New SqliteConnection("Data Source=" & file & ";Read Only=" & read_only)
        End Sub

        Public Sub Open()
            If Not IO.File.Exists(file) Then
                Dim script As String = IO.File.ReadAllText(IO.Path.ChangeExtension(file, ".sql"))
                Using maker As New SqliteConnection("Data Source=" & file)
                    maker.Open()
                    Using cmd As SqliteCommand = maker.CreateCommand()
                        cmd.CommandText = script
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            End If
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Sqlite As New SqliteCommand()
        Private con As OleDbConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String
            Get
                Return Sqlite.CommandText
            End Get
            Set(ByVal value As String)
                Sqlite.CommandText = value
            End Set
        End Property

        Public Property Connection As OleDbConnection
            Get
                Return con
            End Get
            Set(ByVal value As OleDbConnection)
                con = value
                Sqlite.Connection = value.Sqlite
            End Set
        End Property

        Public Property CommandType As CommandType
            Get
                Return Sqlite.CommandType
            End Get
            Set(ByVal value As CommandType)
                Sqlite.CommandType = value
            End Set
        End Property

        ' Parameters are bound to the "?" placeholders by position.
        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return Sqlite.Parameters
            End Get
        End Property

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Sqlite.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Sqlite.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly reader As DataTableReader

        ' The rows are read at once and the statement ends, so that, as with Jet, a reader left
        ' open keeps no lock on the file.
        Friend Sub New(ByVal rows As SqliteDataReader)
            Dim table As New DataTable()
            table.Load(rows)
            reader = table.CreateDataReader()
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Public Sub Close()
            reader.Close()
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return reader(name)
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            adapter = New SqliteDataAdapter(selectCommand.Sqlite)
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return adapter.Fill(dataTable)
        End Function
    End Class
End Namespace
