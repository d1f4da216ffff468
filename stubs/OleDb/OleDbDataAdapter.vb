' Stand-in for System.Data.OleDb.OleDbDataAdapter (the Access database engine), which Mono ships
' unimplemented: it fills tables from an SQLite query.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbDataAdapter
        Inherits ComponentModel.Component

        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Run(Function(adapter) adapter.Fill(dataSet, srcTable))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Run(Function(adapter) adapter.Fill(dataTable))
        End Function

        ''' <summary>
        ''' As a data adapter does, a closed connection is opened for the fill and closed again.
        ''' </summary>
        Private Function Run(ByVal fillWith As Func(Of SqliteDataAdapter, Integer)) As Integer
            ' With no SelectCommand this line throws NullReferenceException, where the framework's
            ' adapter throws InvalidOperationException before it fills anything.
            Dim connection As OleDbConnection = SelectCommand.Connection
            Dim wasClosed As Boolean = connection IsNot Nothing AndAlso connection.State = ConnectionState.Closed
            If wasClosed Then connection.Open()
            Try
                Using cmd As SqliteCommand = SelectCommand.CreateSqliteCommand()
                    Using adapter As New SqliteDataAdapter(cmd)
                        Return fillWith(adapter)
                    End Using
                End Using
            Finally
                If wasClosed Then connection.Close()
            End Try
        End Function
    End Class
End Namespace
