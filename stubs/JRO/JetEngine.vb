' Stand-in for JRO.JetEngine (the Jet Replication Objects library that compacts an Access
' database): the source SQLite file is written compacted to the destination with VACUUM INTO.
Imports System.Data.OleDb
Imports Mono.Data.Sqlite

Namespace Global.JRO
    Public Class JetEngine
        ''' <summary>
        ''' Both arguments are connection strings naming the file as Data Source. As with Jet, the
        ''' source must exist and the destination must not.
        ''' </summary>
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim source As String = OleDbConnection.DataSourceOf(SourceConnection)
            Dim destination As String = OleDbConnection.DataSourceOf(Destconnection)
            If Not IO.File.Exists(source) Then Throw New IO.FileNotFoundException("Could not find file '" & source & "'.", source)
            If IO.File.Exists(destination) Then Throw New IO.IOException("Database '" & destination & "' already exists.")
            Dim builder As New SqliteConnectionStringBuilder()
            builder.DataSource = source
            Using conn As New SqliteConnection(builder.ConnectionString)
                conn.Open()
                Using cmd As New SqliteCommand("VACUUM INTO @destination", conn)
                    cmd.Parameters.Add(New SqliteParameter("@destination", destination))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class
End Namespace
