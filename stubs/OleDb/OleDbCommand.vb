' Stand-in for System.Data.OleDb.OleDbCommand (the Access database engine), which Mono ships
' unimplemented: the SQL runs on the connection's SQLite file; "?" parameters bind in order.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbCommand
        Inherits ComponentModel.Component

        Public Property CommandText As String = ""
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' The SQLite command for this text, connection and parameters. Parameters go unnamed, so
        ''' they bind to the "?" marks by position whatever name the caller gave them.
        ''' </summary>
        Friend Function CreateSqliteCommand() As SqliteCommand
            If Connection Is Nothing Then Throw New InvalidOperationException("The Connection property has not been initialized.")
            If Connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            If String.IsNullOrEmpty(CommandText) Then Throw New InvalidOperationException("Command text was not set for the command object.")
            Dim cmd As New SqliteCommand(CommandText, Connection.Inner)
            For Each p As OleDbParameter In Parameters
                cmd.Parameters.Add(New SqliteParameter() With {.Value = p.Value})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = CreateSqliteCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' The first column of the first row, or Nothing when there is no row.
        ''' </summary>
        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = CreateSqliteCommand()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim cmd As SqliteCommand = CreateSqliteCommand()
            Return New OleDbDataReader(cmd.ExecuteReader(), cmd)
        End Function
    End Class
End Namespace
