' Event handlers for a stock form that reload the grid, run searches and build grouped summaries.
' Each reload binds a fresh LoadStockData result to grdStockView and then calls
' ConfigureGridColumns and Refresh, so column setup applies to the newly bound data. The search
' box strips three stored substrings and reloads on one key, while Enter runs SearchStock. Two
' buttons share dgvStockView's grouping state: one clears it and reloads, the other sets a
' grouping and adds two group summaries.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports Support

Partial Public Class frmStockMain
    Inherits Form

    Private Sub ApplyDisplaySettings(sender As Object, e As EventArgs) Handles btn_refresh.Click
        ' LoadStockData gets a flag (a nonzero stored integer means True) and a second stored
        ' value. Column setup runs after binding so it acts on the new source.
        grdStockView.DataSource = LoadStockData(ResourceReader.ReadInt32(136048) <> 0, ResourceReader.ReadInt32(136052))
        ConfigureGridColumns()
        Refresh()
    End Sub

    Private Sub RelayClickEvent(sender As Object, e As EventArgs)
        ' The search is skipped when the main view's row count equals a stored value.
        If TryCast(grdStockView.MainView, GridView).RowCount = ResourceReader.ReadInt32(136056) Then
            Exit Sub
        End If
        SearchStock(sender, e)
    End Sub

    Private Sub HandleStockKeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_search.KeyPress
        Dim isEmpty As Boolean
        ' Blank or whitespace-only text counts as nothing to search, and so does text whose
        ' trimmed length equals a stored value.
        isEmpty = Trim(txtSearchStock.Text) = "" Or Len(Trim(txtSearchStock.Text)) = ResourceReader.ReadInt32(136068)
        If isEmpty Then
            Exit Sub
        End If
        ' Only the key code read from storage triggers cleanup and reload. Whether the key press
        ' is then marked handled comes from a stored flag.
        If AscW(e.KeyChar) = ResourceReader.ReadInt32(136072) Then
            e.Handled = ResourceReader.ReadInt32(136076) <> 0
            ' Each of the three Replace calls trims the text and removes one stored substring,
            ' with start, count and compare mode also read from storage. The cleaned text is
            ' written back to the box.
            txtSearchStock.Text = Replace(Trim(txtSearchStock.Text), StringTable2.GetString(232), "", ResourceReader.ReadInt32(136080), ResourceReader.ReadInt32(136084), CType(ResourceReader.ReadInt32(136088), CompareMethod))
            txtSearchStock.Text = Replace(Trim(txtSearchStock.Text), StringTable2.GetString(10647), "", ResourceReader.ReadInt32(136092), ResourceReader.ReadInt32(136096), CType(ResourceReader.ReadInt32(136100), CompareMethod))
            txtSearchStock.Text = Replace(Trim(txtSearchStock.Text), StringTable2.GetString(10650), "", ResourceReader.ReadInt32(136104), ResourceReader.ReadInt32(136108), CType(ResourceReader.ReadInt32(136112), CompareMethod))
            grdStockView.DataSource = LoadStockData(ResourceReader.ReadInt32(136116) <> 0, ResourceReader.ReadInt32(136120))
            ConfigureGridColumns()
            Refresh()
        End If
    End Sub

    Private Sub HandleEnterKeyDown(sender As Object, e As KeyEventArgs) Handles txt_search.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SearchStock(sender, e)
            ' Suppressing the key press keeps Enter from reaching the text box after the search
            ' runs.
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub ReloadStockList(sender As Object, e As EventArgs) Handles bni_Refresh.Click
        If dgvStockView.RowCount = ResourceReader.ReadInt32(136132) Then
            Exit Sub
        End If
        ' Clearing grouping and group summaries first removes whatever BuildGroupSummaries added
        ' before the data is reloaded.
        dgvStockView.ClearGrouping()
        dgvStockView.GroupSummary.Clear()
        grdStockView.DataSource = LoadStockData(ResourceReader.ReadInt32(136136) <> 0, ResourceReader.ReadInt32(136140))
        ConfigureGridColumns()
        Refresh()
        ' The column that BuildGroupSummaries groups on has its visibility reset from a stored
        ' flag.
        dgvStockView.Columns(StringTable2.GetString(235996)).Visible = ResourceReader.ReadInt32(136144) <> 0
    End Sub

    Private Sub BuildGroupSummaries(sender As Object, e As EventArgs) Handles bni_RecInForEvidence.Click
        If dgvStockView.RowCount = ResourceReader.ReadInt32(136148) Then
            Exit Sub
        End If
        dgvStockView.ClearGrouping()
        dgvStockView.GroupSummary.Clear()
        ' Earlier groups are cleared first, so this one stored column and the two summaries below
        ' are the only grouping left.
        dgvStockView.Columns(StringTable2.GetString(235996)).GroupIndex = ResourceReader.ReadInt32(136152)
        dgvStockView.Columns(StringTable2.GetString(235996)).Visible = ResourceReader.ReadInt32(136156) <> 0
        dgvStockView.OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(136160), GroupFooterShowMode)
        Dim countItem As GridGroupSummaryItem = New GridGroupSummaryItem()
        countItem.FieldName = StringTable2.GetString(235996)
        countItem.SummaryType = CType(ResourceReader.ReadInt32(136164), SummaryItemType)
        dgvStockView.GroupSummary.Add(countItem)
        Dim totalItem As GridGroupSummaryItem = New GridGroupSummaryItem()
        totalItem.FieldName = StringTable2.GetString(134567)
        totalItem.SummaryType = CType(ResourceReader.ReadInt32(136168), SummaryItemType)
        totalItem.DisplayFormat = StringTable2.GetString(31930)
        ' The column object is assigned here, so the second summary appears under that column in
        ' each group footer, using the footer mode set above.
        totalItem.ShowInGroupColumnFooter = dgvStockView.Columns(StringTable2.GetString(134567))
        dgvStockView.GroupSummary.Add(totalItem)
    End Sub

End Class
