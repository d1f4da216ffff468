' Clicking the date search button builds a query from a stored setting and the two picker dates,
' each passed through FormatMyDate. It reads the rows through the shared DatabaseModule
' connection, command and reader into a new eight-column table and binds that table to the grid.
' It then rebuilds group summaries, updates the count label, clears and focuses the search box,
' and disables editing.
Imports DevComponents.DotNetBar
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports Support
Partial Public Class frmQuotationMain
    Inherits System.Windows.Forms.Form

    Private Sub LoadQuotationData(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDate.Click
        Dim rowCounter, recordCount As Long
        DatabaseModule.SqlText = "" & RecordStore.Defaults.Setting & "" & FormatMyDate(dtpFrom.Value) & "" & FormatMyDate(dtpTo.Value) & ""
        ' A new table replaces the previous one on every search, so results never pile up. Column
        ' order and types must match the order of the reader fields added below.
        _quotationTable = New DataTable()
        _quotationTable.Columns.Add("", GetType(Integer))
        _quotationTable.Columns.Add("", GetType(Integer))
        _quotationTable.Columns.Add("", GetType(String))
        _quotationTable.Columns.Add("", GetType(String))
        _quotationTable.Columns.Add("", GetType(Date))
        _quotationTable.Columns.Add("", GetType(Date))
        _quotationTable.Columns.Add("", GetType(String))
        _quotationTable.Columns.Add("", GetType(Double))
        ' The shared connection is opened only when it is closed, and it is left open afterwards.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        rowCounter = 0
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                _quotationTable.Rows.Add(DatabaseModule.Reader(""), DatabaseModule.Reader(""), DatabaseModule.Reader(""), DatabaseModule.Reader(""), DatabaseModule.Reader(""), DatabaseModule.Reader(""), DatabaseModule.Reader(""), DatabaseModule.Reader(""))
            End If
            rowCounter = rowCounter + 1
        End While
        Finally
        ' Finally closes the shared reader even if a row fails to convert, so the next command can
        ' run on the connection.
        DatabaseModule.Reader.Close()
        End Try
        gridQuotations.DataSource = _quotationTable
        BuildGroupSummaries()
        recordCount = _quotationTable.Rows.Count
        If recordCount <> 0 Then
            lblCount.Text = "" & Format(recordCount, "") & ""
        Else
            lblCount.Text = ""
        End If
        ' The count label's width changes with its text, so the status label is moved to stay 6
        ' pixels to its right.
        lblStatus.Left = lblCount.Left + lblCount.Width + 6
        txtSearch.Text = ""
        txtSearch.Focus()
        gridViewQuotations.OptionsBehavior.Editable = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False
    End Sub

    Public Function FormatMyDate(ByVal MyDate As Date) As String
        Dim result As String = ""
        ' Day, month and year are cut by position from the formatted text: characters 1–2,
        ' characters 4–5 and the last four. The format string must put them there.
        Dim day As Integer = CInt(Strings.Left(Format(MyDate, ""), 2))
        Dim month As Integer = CInt(Mid(Format(MyDate, ""), 4, 2))
        Dim year As Integer
        Dim fullYear As Integer = CInt(Strings.Right(Format(MyDate, ""), 4))
        ' Example: a year of 2566 is above 2500 and becomes 2566 - 543 = 2023, while a year of
        ' 2023 is kept as it is.
        If fullYear > 2500 Then
            year = CInt(CStr(fullYear - 543))
            ' The parts are put in month, day, year order. Right keeps at most two characters for
            ' month and day and four for the year.
            result = Strings.Right("" & CStr(month), 2) & "" & Strings.Right("" & CStr(day), 2) & "" & Strings.Right("" & CStr(year), 4)
        Else
            result = Strings.Right("" & CStr(month), 2) & "" & Strings.Right("" & CStr(day), 2) & "" & Strings.Right("" & CStr(fullYear), 4)
        End If
        Return result
    End Function
End Class
