' Reads employee records into a new five-column DataTable, which is kept in the _employeeTable
' field and also returned. The query text is built in the shared DatabaseModule.SqlText. Depending
' on Win and AppFlags.BranchFilter, a branch filter and a StartTime to EndTime window are added to
' it. Afterwards the search box is cleared and focused, and lblCount shows the counter.
Imports System.Data.SqlClient
Imports Support

Partial Public Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' BranchID is 0 when omitted, because Nothing for an Integer is zero. It is used only in the
    ''' branch-filtered form of the query.
    ''' </summary>
    Private Function BuildEmployeeTable(Optional Win As Byte = 0, Optional BranchID As Integer = Nothing) As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(82451)
        Dim RecordCount As Long
        If Win = ConstantTable.ReadInt32(43004) Then
            ' The flag test is first reduced to 1 or 0, and that result is compared with the
            ' stored constant to choose the branch-filtered text.
            If If(AppFlags.BranchFilter = ConstantTable.ReadInt32(43008), 1, 0) = ConstantTable.ReadInt32(43012) Then
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(83023) & CStr(BranchID) & StringTable2.GetString(83092) &
                    StringDateHelpers.FormatDateLong(DatabaseModule.StartTime) & StringTable2.GetString(29784) &
                    StringDateHelpers.FormatDateLong(DatabaseModule.EndTime) & StringTable2.GetString(83187)
            Else
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(83254) &
                    StringDateHelpers.FormatDateLong(DatabaseModule.StartTime) & StringTable2.GetString(29784) &
                    StringDateHelpers.FormatDateLong(DatabaseModule.EndTime) & StringTable2.GetString(83187)
            End If
        End If

        ' Replacing the field on each call discards rows from any earlier load.
        _employeeTable = New DataTable()
        _employeeTable.Columns.Add(StringTable2.GetString(27322), GetType(Integer))
        _employeeTable.Columns.Add(StringTable2.GetString(17092), GetType(String))
        _employeeTable.Columns.Add(StringTable2.GetString(17178), GetType(Date))
        _employeeTable.Columns.Add(StringTable2.GetString(11681), GetType(String))
        _employeeTable.Columns.Add(StringTable2.GetString(27584), GetType(Double))

        ' The connection is opened only when its state matches the stored value. Otherwise the
        ' existing connection is used as it is.
        If CInt(DatabaseModule.Connection.State) = ConstantTable.ReadInt32(43080) Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        RecordCount = ConstantTable.ReadInt32(43084)
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                _employeeTable.Rows.Add(New Object() {
                    DatabaseModule.Reader(StringTable2.GetString(27322)),
                    DatabaseModule.Reader(StringTable2.GetString(17092)),
                    DatabaseModule.Reader(StringTable2.GetString(17178)),
                    DatabaseModule.Reader(StringTable2.GetString(11681)),
                    DatabaseModule.Reader(StringTable2.GetString(27584))})
            End If
            ' The counter changes once for every row the reader returns.
            RecordCount += ConstantTable.ReadInt32(43112)
        End While
        Finally
            ' Closing the reader here runs even if adding a row throws, so later commands can use
            ' the shared connection.
            DatabaseModule.Reader.Close()
            DatabaseModule.Command.Dispose()
        End Try

        txtSearch.Text = ""
        txtSearch.Focus()
        lblCount.Text = StringTable2.GetString(29531) & CStr(RecordCount) & StringTable2.GetString(29550)
        Return _employeeTable
    End Function
End Class
