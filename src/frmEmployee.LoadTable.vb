Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmEmployee
    Inherits XtraForm

    ''' <summary>
    ''' Replaced with a new table on every LoadEmployeeTable call; the function returns the same
    ''' instance it stores here.
    ''' </summary>
    Private _employeeTable As DataTable

    ''' <summary>
    ''' Builds the query text in the shared DatabaseModule.SqlText, reads it through the shared
    ''' Command and Reader, and copies six fields per row into a fresh table. There are three query
    ''' shapes: IsSearch False appends one fixed suffix; IsSearch True with id_Employee 1 runs a
    ''' text search on txtSearch; IsSearch True with any other id appends that id, so (True, 42)
    ''' puts "42" between two string-table fragments.
    ''' </summary>
    Private Function LoadEmployeeTable(Optional ByVal IsSearch As Boolean = False, Optional ByVal id_Employee As Long = 0) As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(76141)
        Dim count As Long
        If IsSearch Then
            If id_Employee = 1 Then
                ' Each single quote is doubled, so typing O'Neil inserts O''Neil and the quote
                ' does not end the surrounding quoted text early.
                Dim searchText As String = Replace(txtSearch.Text, "'", "''")
                ' The same escaped text is inserted seven times between eight string-table
                ' fragments. RefreshEmployeeList uses the same fragment ids, so a change here
                ' should be made there too.
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(76885) & searchText & StringTable2.GetString(76946) & searchText & StringTable2.GetString(77007) & searchText & StringTable2.GetString(77068) & searchText & StringTable2.GetString(77133) & searchText & StringTable2.GetString(77182) & searchText & StringTable2.GetString(69425) & searchText & StringTable2.GetString(77229)
            Else
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(77322) & CStr(id_Employee) & StringTable2.GetString(77371)
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(77669)
        End If
        _employeeTable = New DataTable()
        _employeeTable.Columns.Add(StringTable2.GetString(11660), GetType(Integer))
        _employeeTable.Columns.Add(StringTable2.GetString(77712), GetType(String))
        _employeeTable.Columns.Add(StringTable2.GetString(11681), GetType(String))
        _employeeTable.Columns.Add(StringTable2.GetString(77570), GetType(String))
        _employeeTable.Columns.Add(StringTable2.GetString(77595), GetType(String))
        _employeeTable.Columns.Add(StringTable2.GetString(77608), GetType(String))
        ' The shared connection is opened only when it is Closed, and it is left open for later
        ' callers.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        Try
            DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
            count = 0
            While DatabaseModule.Reader.Read()
                ' Read has already returned True here, so this check always passes. count goes up
                ' once for each row read.
                If DatabaseModule.Reader.HasRows Then
                    _employeeTable.Rows.Add(DatabaseModule.Reader(StringTable2.GetString(11660)), DatabaseModule.Reader(StringTable2.GetString(77712)), DatabaseModule.Reader(StringTable2.GetString(11681)), DatabaseModule.Reader(StringTable2.GetString(77570)), DatabaseModule.Reader(StringTable2.GetString(77595)), DatabaseModule.Reader(StringTable2.GetString(77608)))
                End If
                count += 1
            End While
        Finally
            ' The reader is closed and the command disposed even if a read or Rows.Add throws.
            ' That exception still propagates, so the search box reset and the count label below
            ' are skipped.
            If DatabaseModule.Reader IsNot Nothing AndAlso Not DatabaseModule.Reader.IsClosed Then DatabaseModule.Reader.Close()
            DatabaseModule.Command.Dispose()
        End Try
        txtSearch.Text = ""
        txtSearch.Focus()
        lblCount.Text = StringTable2.GetString(29531) & CStr(count) & StringTable2.GetString(29550)
        Return _employeeTable
    End Function
End Class
