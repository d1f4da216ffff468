' Loads the current shift's cash records into a typed table and sets up grid summaries for showing
' them. LoadCashTable appends a filter to a base query held in DatabaseModule.SqlText, runs it on
' the module's shared connection and copies each row's eight fields into a new table kept in
' _cashTable. It then clears the search box, shows a row count and moves the search panel.
' GroupAllData, run by a button click, resets the grid view's grouping and group summaries, then
' sets column and group summaries on two fields. DatabaseModule's SqlText, Command and Reader are
' shared, so each call overwrites them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports Support

Partial Public Class frmCashMain
    Inherits Form

    ''' <summary>
    ''' The filter is chosen three ways: Group False filters by current shift only; Group True with
    ''' GroupbyIn equal to a value read from resources matches the search text in three places plus
    ''' the shift; any other GroupbyIn is written into the query as an extra filter value.
    ''' </summary>
    Private Function LoadCashTable(Optional Group As Boolean = False, Optional GroupbyIn As Long = 0) As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(29935)
        Dim Count As Long
        If Group Then
            If GroupbyIn = ResourceReader.ReadInt32(15316) Then
                ' The text is trimmed and each single quote doubled so it stays inside the SQL
                ' string literal, e.g. " O'Neil " becomes O''Neil.
                Dim SearchText As String = Trim(txtSearch.Text).Replace("'", "''")
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(31031) & SearchText & _
                    StringTable2.GetString(8709) & SearchText & _
                    StringTable2.GetString(31090) & SearchText & _
                    StringTable2.GetString(31151) & RecordStore.Defaults.CurrentShift & StringTable2.GetString(31246)
            Else
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(31380) & RecordStore.Defaults.CurrentShift & _
                    StringTable2.GetString(31475) & GroupbyIn & StringTable2.GetString(31246)
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(31380) & RecordStore.Defaults.CurrentShift & StringTable2.GetString(31246)
        End If

        ' A new table replaces _cashTable on every call; Rows.Add below fills columns by position,
        ' so this column order must match the reader fields listed there.
        _cashTable = New DataTable()
        _cashTable.Columns.Add(StringTable2.GetString(27322), GetType(Integer))
        _cashTable.Columns.Add(StringTable2.GetString(17092), GetType(String))
        _cashTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
        _cashTable.Columns.Add(StringTable2.GetString(9004), GetType(String))
        _cashTable.Columns.Add(StringTable2.GetString(9027), GetType(Double))
        _cashTable.Columns.Add(StringTable2.GetString(18436), GetType(Double))
        _cashTable.Columns.Add(StringTable2.GetString(27700), GetType(Double))
        _cashTable.Columns.Add(StringTable2.GetString(17178), GetType(DateTime))

        ' The shared connection is opened only when its state equals a value read from resources;
        ' otherwise it is reused as is.
        If DatabaseModule.Connection.State = ResourceReader.ReadInt32(15392) Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        Count = ResourceReader.ReadInt32(15396)
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                _cashTable.Rows.Add(New Object() {DatabaseModule.Reader(StringTable2.GetString(27322)), _
                    DatabaseModule.Reader(StringTable2.GetString(17092)), _
                    DatabaseModule.Reader(StringTable2.GetString(27406)), _
                    DatabaseModule.Reader(StringTable2.GetString(9004)), _
                    DatabaseModule.Reader(StringTable2.GetString(9027)), _
                    DatabaseModule.Reader(StringTable2.GetString(18436)), _
                    DatabaseModule.Reader(StringTable2.GetString(27700)), _
                    DatabaseModule.Reader(StringTable2.GetString(17178))})
            End If
            ' Count grows once per row read, by a step read from resources, and feeds the label
            ' text below.
            Count = Count + ResourceReader.ReadInt32(15436)
        End While
        Finally
        ' The reader is closed and the command disposed even if adding a row throws, such as when
        ' a field can't convert to its column's type.
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try

        ' The search box is emptied after each load, so a later grouped search uses newly typed
        ' text.
        txtSearch.Text = ""
        txtSearch.Focus()

        lblCount.Text = StringTable2.GetString(29531) & Count & StringTable2.GetString(29550)
        ' The panel is placed after the label using the label's width once its text has been set.
        pnlSearch.Left = lblCount.Left + lblCount.Width + ResourceReader.ReadInt32(15440)

        grdvGrid1.OptionsBehavior.AutoExpandAllGroups = ResourceReader.ReadInt32(15444) <> 0
        grdGrid1.Visible = ResourceReader.ReadInt32(15448) <> 0
        grdGrid1.Visible = ResourceReader.ReadInt32(15452) <> 0
        Return _cashTable
    End Function

    Public Sub GroupAllData() Handles btnItemGroupDateInvoice.Click
        grdvGrid1.ClearGrouping()
        grdvGrid1.GroupSummary.Clear()

        grdvGrid1.OptionsView.ShowFooter = ResourceReader.ReadInt32(15456) <> 0
        grdvGrid1.OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(15460), GroupFooterShowMode)

        ' The column is looked up in the grid by field name, so the settings below change the
        ' grid's own column.
        Dim Col1 As New GridColumn
        Col1 = grdvGrid1.Columns(StringTable2.GetString(27584))

        Col1.SummaryItem.SummaryType = CType(ResourceReader.ReadInt32(15464), DevExpress.Data.SummaryItemType)
        Col1.SummaryItem.DisplayFormat = StringTable2.GetString(31518)
        ' The column's SummaryItem drives the footer shown when ShowFooter is set, while this
        ' group summary adds a per-group value for the same field.
        grdvGrid1.GroupSummary.Add(CType(ResourceReader.ReadInt32(15468), DevExpress.Data.SummaryItemType), StringTable2.GetString(27584))

        Dim Col As New GridColumn
        Col = grdvGrid1.Columns(StringTable2.GetString(17092))

        Col.SummaryItem.SummaryType = CType(ResourceReader.ReadInt32(15472), DevExpress.Data.SummaryItemType)
        Col.SummaryItem.DisplayFormat = StringTable2.GetString(31559)
        grdvGrid1.GroupSummary.Add(CType(ResourceReader.ReadInt32(15476), DevExpress.Data.SummaryItemType), StringTable2.GetString(17092))
    End Sub

End Class
