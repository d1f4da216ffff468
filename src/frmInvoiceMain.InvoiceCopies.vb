' Loads the current user's invoice copies into a grouped grid after a send request. The click
' handler resets shared state in AppFlags and DatabaseModule, shows a report and runs a preview
' and printer check. Only when that check fails does it bind FillInvCopies' table, then set
' grouping and three group-footer summaries. FillInvCopies builds query text from
' DatabaseModule.UserName, reads rows into a new nine-column table held in _invoiceTable, and
' updates the copy count label, filter box and buttons.
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmInvoiceMain
    Inherits Form

    Private Sub barSendByFax_ItemClick(sender As Object, e As EventArgs) Handles btnSend.Click
        AppFlags.FAXFLAG = ResourceReader.ReadInt32(78448) <> 0
        ' The user name is cleared before the report and preview calls. FillInvCopies later embeds
        ' DatabaseModule.UserName in its query, so it uses whatever value the name holds by then.
        DatabaseModule.UserName = ""
        ShowInvoicesReport(ReportContext.ActiveDocument.DocType)
        ' VB's Or does not short-circuit, so both DoPreview and getDefaultPrinter always run. The
        ' grid is loaded only when both tests are False.
        If DoPreview(DatabaseModule.UserName, "", ResourceReader.ReadInt32(78452) <> 0) = ResourceReader.ReadInt32(78456) Or PFrm.getDefaultPrinter(DatabaseModule.UserName) Then
        Else
            ' The data is bound and InitializeInvoiceGrid2 runs first, so the columns looked up by
            ' name below must exist by then.
            InvCopiesGridControl.DataSource = FillInvCopies()
            InitializeInvoiceGrid2()
            InvCopiesGridView.OptionsBehavior.Editable = ResourceReader.ReadInt32(78460) <> 0
            Dim gs, gs1, gs2 As GridGroupSummaryItem
            With InvCopiesGridView
                ' The first column is used for grouping and hidden. The Date column is grouped as
                ' well.
                .Columns(StringTable2.GetString(27406)).GroupIndex = ResourceReader.ReadInt32(78464)
                .Columns(StringTable2.GetString(27406)).Visible = ResourceReader.ReadInt32(78468) <> 0
                .Columns(StringTable2.GetString(17178)).GroupIndex = ResourceReader.ReadInt32(78472)
                .Columns(StringTable2.GetString(17092)).Visible = ResourceReader.ReadInt32(78476) <> 0
            End With
            InvCopiesGridView.OptionsCustomization.AllowGroup = ResourceReader.ReadInt32(78480) <> 0
            InvCopiesGridView.OptionsView.ShowGroupPanel = ResourceReader.ReadInt32(78484) <> 0
            InvCopiesGridView.OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(78488), GroupFooterShowMode)

            ' The first summary is over the Date column. The next two are over Double columns, and
            ' each footer shows under its own column.
            gs = New GridGroupSummaryItem
            With gs
                .FieldName = StringTable2.GetString(17178)
                .SummaryType = CType(ResourceReader.ReadInt32(78492), SummaryItemType)
                .DisplayFormat = StringTable2.GetString(139318)
                .ShowInGroupColumnFooter = InvCopiesGridView.Columns(StringTable2.GetString(17178))
            End With
            InvCopiesGridView.GroupSummary.Add(gs)

            gs1 = New GridGroupSummaryItem
            gs1.FieldName = StringTable2.GetString(18436)
            gs1.SummaryType = CType(ResourceReader.ReadInt32(78496), SummaryItemType)
            gs1.DisplayFormat = StringTable2.GetString(139318)
            gs1.ShowInGroupColumnFooter = InvCopiesGridView.Columns(StringTable2.GetString(18436))
            InvCopiesGridView.GroupSummary.Add(gs1)

            gs2 = New GridGroupSummaryItem
            With gs2
                .FieldName = StringTable2.GetString(27700)
                .SummaryType = CType(ResourceReader.ReadInt32(78500), SummaryItemType)
                .DisplayFormat = StringTable2.GetString(139273)
                .ShowInGroupColumnFooter = InvCopiesGridView.Columns(StringTable2.GetString(27700))
            End With
            InvCopiesGridView.GroupSummary.Add(gs2)
        End If
    End Sub

    Function FillInvCopies() As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(140387)
        ' Single quotes are doubled so a name stays inside its SQL string literal, e.g. O'Neil
        ' becomes O''Neil.
        DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(141561) & Replace(DatabaseModule.UserName, "'", "''") & StringTable2.GetString(141612)

        ' Each call builds a new table and replaces _invoiceTable. The grid gets this same
        ' reference.
        _invoiceTable = New DataTable
        Dim copyCount As Long

        With _invoiceTable.Columns
            .Add(StringTable2.GetString(27322), GetType(Integer))
            .Add(StringTable2.GetString(17092), GetType(String))
            .Add(StringTable2.GetString(27406), GetType(String))
            .Add(StringTable2.GetString(9004), GetType(String))
            .Add(StringTable2.GetString(9027), GetType(Double))
            .Add(StringTable2.GetString(18436), GetType(Double))
            .Add(StringTable2.GetString(137844), GetType(Double))
            .Add(StringTable2.GetString(27700), GetType(Double))
            .Add(StringTable2.GetString(17178), GetType(Date))
        End With

        ' The connection is opened only when its state equals the stored value. In any other state
        ' it is used as is.
        If DatabaseModule.Connection.State = ResourceReader.ReadInt32(78504) Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        ' The count starts at one stored value and rises by another on each Read. With start s and
        ' step k, n rows give s + n·k.
        copyCount = ResourceReader.ReadInt32(78508)

        While DatabaseModule.Reader.Read
            If DatabaseModule.Reader.HasRows Then
                ' Values are added by position, so the field order here must match the column
                ' order above.
                _invoiceTable.Rows.Add(DatabaseModule.Reader(StringTable2.GetString(27322)), DatabaseModule.Reader(StringTable2.GetString(17092)), DatabaseModule.Reader(StringTable2.GetString(27406)), DatabaseModule.Reader(StringTable2.GetString(9004)), DatabaseModule.Reader(StringTable2.GetString(9027)), DatabaseModule.Reader(StringTable2.GetString(18436)), DatabaseModule.Reader(StringTable2.GetString(137844)), DatabaseModule.Reader(StringTable2.GetString(27700)), DatabaseModule.Reader(StringTable2.GetString(17178)))
            End If
            copyCount = copyCount + ResourceReader.ReadInt32(78552)
        End While
        Finally
        ' This runs even if a value fails to convert to its column type. It closes the reader and
        ' disposes the command but leaves the connection open.
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try

        txtCopiesFilter.Text = ""
        txtCopiesFilter.Focus()
        lblCopiesCount.Text = StringTable2.GetString(29531) & CStr(copyCount) & StringTable2.GetString(29550)
        ' The panel is placed after the label text is set, so it uses the label's current width
        ' plus an offset.
        pnlCopiesInfo.Left = lblCopiesCount.Left + lblCopiesCount.Width + ResourceReader.ReadInt32(78556)
        InvCopiesGridView.OptionsSelection.EnableAppearanceFocusedCell = ResourceReader.ReadInt32(78560) <> 0
        btnPrintCopies.Enabled = ResourceReader.ReadInt32(78564) <> 0
        btnPrintCopies.Enabled = ResourceReader.ReadInt32(78568) <> 0
        btnSendCopies.Enabled = ResourceReader.ReadInt32(78572) <> 0
        Return _invoiceTable
    End Function

End Class
