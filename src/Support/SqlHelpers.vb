Imports System.Data.OleDb

Namespace Global.Support
''' <summary>
''' Runs SQL text on the shared connection, for the cash list's packed-items view.
''' </summary>
Module SqlHelpers
    ''' <summary>
    ''' The value as text for SQL, single quotes doubled.
    ''' </summary>
    Public Function CReplaceText(ByVal value As Object) As String
        Return Replace(CStr(value), "'", "''")
    End Function

    ''' <summary>
    ''' The rows the query gives, in a new table.
    ''' </summary>
    Public Function ExecSQLReturnDT(ByVal sql As String) As DataTable
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        Dim table As New DataTable
        Using adapter As New OleDbDataAdapter(sql, DatabaseModule.Connection)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Runs the statement and gives the number of rows it changed.
    ''' </summary>
    Public Function ExecSQLText(ByVal sql As String) As Integer
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        Using command As New OleDbCommand(sql, DatabaseModule.Connection)
            Return command.ExecuteNonQuery()
        End Using
    End Function
End Module
End Namespace
