' Stand-in for System.Data.OleDb.OleDbConnection (the Access database engine), which Mono ships
' unimplemented: the database is the SQLite file that the connection string names, opened
' through Mono.Data.Sqlite.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Inherits ComponentModel.Component

        Private _connectionString As String = ""
        Friend Inner As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                If State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection string cannot be changed while the connection is open.")
                _connectionString = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' The Provider named in the connection string, or "" when it names none.
        ''' </summary>
        Public ReadOnly Property Provider As String
            Get
                Dim builder As New Common.DbConnectionStringBuilder()
                Dim value As Object = Nothing
                Try
                    builder.ConnectionString = _connectionString
                Catch ex As ArgumentException
                    Return ""
                End Try
                Return If(builder.TryGetValue("Provider", value), CStr(value), "")
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        ''' <summary>
        ''' The file named as Data Source; a connection string without keys is the path itself.
        ''' Backslashes in the program's Windows-style paths become this system's separator.
        ''' </summary>
        Friend Shared Function DataSourceOf(ByVal connectionString As String) As String
            Dim path As String = If(connectionString, "")
            If path.Contains("=") Then
                Dim builder As New Common.DbConnectionStringBuilder()
                builder.ConnectionString = path
                Dim value As Object = Nothing
                path = If(builder.TryGetValue("Data Source", value), CStr(value), "")
            End If
            Return path.Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

        ''' <summary>
        ''' As with the Access engine, the database file must exist; opening an open connection throws.
        ''' </summary>
        Public Sub Open()
            If State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection is already open.")
            Dim path As String = DataSourceOf(_connectionString)
            If path = "" Then Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("Could not find file '" & path & "'.", path)
            Dim builder As New SqliteConnectionStringBuilder()
            builder.DataSource = path
            Inner = New SqliteConnection(builder.ConnectionString)
            Inner.Open()
        End Sub

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Inner IsNot Nothing Then Inner.Dispose()
            Inner = Nothing
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' Answers the table collections: one row per table or view, TABLE_NAME and TABLE_TYPE.
        ''' The third restriction, when given, is the table name (matched without regard to case).
        ''' </summary>
        Public Function GetSchema(ByVal collectionName As String, ByVal restrictionValues As String()) As DataTable
            If Not collectionName.StartsWith("Tables", StringComparison.OrdinalIgnoreCase) Then Throw New ArgumentException("The requested collection (" & collectionName & ") is not defined.")
            If State <> ConnectionState.Open Then Throw New InvalidOperationException("Invalid operation. The connection is closed.")
            Dim name As String = Nothing
            If restrictionValues IsNot Nothing AndAlso restrictionValues.Length > 2 Then name = restrictionValues(2)
            Using cmd As New SqliteCommand("SELECT name AS TABLE_NAME, upper(type) AS TABLE_TYPE FROM sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite\_%' ESCAPE '\' AND (@name IS NULL OR name = @name COLLATE NOCASE) ORDER BY name", Inner)
                cmd.Parameters.Add(New SqliteParameter("@name", name))
                Dim dt As New DataTable(collectionName)
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    dt.Load(reader)
                End Using
                Return dt
            End Using
        End Function
    End Class
End Namespace
