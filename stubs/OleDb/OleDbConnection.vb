' Stand-in for OLE DB / Microsoft Access (System.Data.OleDb), which Mono lacks: the connection and
' the command that the program calls. The work is handed to SQLite (Mono.Data.Sqlite): the
' connection string's Data Source names the database file (the program's .mdb path is used as a
' SQLite file), and each command's Access SQL is passed on with the least translation SQLite needs.
' Compiled as source into the projects that use OleDb, so that these types win over the framework's.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private m_ConnectionString As String = ""
        Private m_Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return m_ConnectionString
            End Get
            Set(ByVal value As String)
                m_ConnectionString = If(value, "")
            End Set
        End Property

        ''' <summary>The database file: the Data Source of the connection string.</summary>
        Public Overrides ReadOnly Property DataSource() As String
            Get
                Dim builder As New DbConnectionStringBuilder()
                builder.ConnectionString = m_ConnectionString
                Dim file As Object = Nothing
                If Not builder.TryGetValue("Data Source", file) Then Return ""
                ' Windows paths (C:\...\x.mdb built with "\") name the same file here.
                Return CStr(file).Replace("\"c, Path.DirectorySeparatorChar)
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return If(m_Sqlite Is Nothing, "", m_Sqlite.ServerVersion)
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                If m_Sqlite Is Nothing Then Return ConnectionState.Closed
                Return m_Sqlite.State
            End Get
        End Property

        ''' <summary>The open SQLite connection that the commands run on.</summary>
        Friend ReadOnly Property Sqlite() As SqliteConnection
            Get
                If State <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is not open.")
                Return m_Sqlite
            End Get
        End Property

        ''' <summary>Opens the database file; SQLite creates it when it is missing.</summary>
        Public Overrides Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = DataSource
            If file = "" Then Throw New InvalidOperationException("The connection string names no Data Source.")
            m_Sqlite = New SqliteConnection(New SqliteConnectionStringBuilder() With {.DataSource = file}.ConnectionString)
            m_Sqlite.Open()
        End Sub

        Public Overrides Sub Close()
            If m_Sqlite Is Nothing Then Exit Sub
            m_Sqlite.Dispose()
            m_Sqlite = Nothing
        End Sub

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand() With {.Connection = Me}
        End Function

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException("Transactions are not used by this program.")
        End Function

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException("An Access database is one file.")
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Private m_CommandText As String = ""
        Private m_Connection As OleDbConnection
        Private ReadOnly m_Parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Overrides Property CommandText() As String
            Get
                Return m_CommandText
            End Get
            Set(ByVal value As String)
                m_CommandText = If(value, "")
            End Set
        End Property

        Public Shadows Property Connection() As OleDbConnection
            Get
                Return m_Connection
            End Get
            Set(ByVal value As OleDbConnection)
                m_Connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As DbConnection
            Get
                Return m_Connection
            End Get
            Set(ByVal value As DbConnection)
                m_Connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        Public Overrides Property CommandTimeout() As Integer = 30
        Public Overrides Property CommandType() As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible() As Boolean = True
        ' Access returns no rows from an insert or update, so the adapter needs no more than the count.
        Public Overrides Property UpdatedRowSource() As UpdateRowSource = UpdateRowSource.None

        Protected Overrides Property DbTransaction() As DbTransaction
            Get
                Return Nothing
            End Get
            Set(ByVal value As DbTransaction)
                If value IsNot Nothing Then Throw New NotSupportedException("Transactions are not used by this program.")
            End Set
        End Property

        Public Overrides Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteScalar()
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ToSqlite().ExecuteReader(behavior)
        End Function

        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Sub Cancel()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' The SQLite command for this Access command: the translated text on the open connection,
        ''' and the parameters bound by position to the ? marks, as OLE DB binds them.
        ''' </summary>
        Private Function ToSqlite() As SqliteCommand
            If m_Connection Is Nothing Then Throw New InvalidOperationException("The command has no connection.")
            Dim command As SqliteCommand = m_Connection.Sqlite.CreateCommand()
            command.CommandText = Translate(m_CommandText)
            For Each p As OleDbParameter In m_Parameters
                command.Parameters.Add(p.ToSqlite())
            Next
            Return command
        End Function

        ''' <summary>
        ''' Access SQL as SQLite reads it. SQLite already takes ? parameters and [bracketed] names;
        ''' what differs is Access's last autonumber (SELECT @@IDENTITY), its autonumber column
        ''' type in table definitions (COUNTER or AUTOINCREMENT, with an optional (seed, step) and
        ''' primary key), which become SQLite's last_insert_rowid() and an autoincrement key, and
        ''' its text columns, which compare and sort without regard to case (COLLATE NOCASE).
        ''' </summary>
        Friend Shared Function Translate(ByVal sql As String) As String
            sql = Regex.Replace(sql, "@@IDENTITY\b", "last_insert_rowid()", RegexOptions.IgnoreCase)
            If Regex.IsMatch(sql, "^\s*(CREATE|ALTER)\s+TABLE\b", RegexOptions.IgnoreCase) Then
                sql = Regex.Replace(sql, "(?<!KEY\s+)\b(COUNTER|AUTOINCREMENT)\b(\s*\(\s*\d+\s*,\s*\d+\s*\))?(\s+(CONSTRAINT\s+\S+\s+)?PRIMARY\s+KEY)?", _
                                    "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                sql = Regex.Replace(sql, "\[[^\]]*\]|\b(VARCHAR|CHAR|TEXT|MEMO|LONGTEXT)\b(\s*\(\s*\d+\s*\))?", _
                                    Function(m) If(m.Groups(1).Success, m.Value & " COLLATE NOCASE", m.Value), RegexOptions.IgnoreCase)
            End If
            Return sql
        End Function
    End Class

End Namespace
