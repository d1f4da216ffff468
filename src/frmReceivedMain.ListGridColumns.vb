' Builds the column layout and display options of the received-items list grid in code, taking
' every field key, caption and format string from Support.StringTable2 and every numeric or
' boolean setting from Support.ResourceReader. ConfigureGridColumns first empties gvReceivedList
' and then adds the columns in a fixed order. Each column gets its settings right after AddField
' returns it. View-wide options follow, including a sort that looks up the fourth column by its
' field key, so the column block must run before that lookup.
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    Private Sub ConfigureGridColumns()
        Dim col As New DevExpress.XtraGrid.Columns.GridColumn
        ' Clearing first means calling this method again rebuilds the layout instead of adding a
        ' second copy of every column.
        gvReceivedList.Columns.Clear()
        ' AddField binds the column to the field named by the looked-up key; the caption here
        ' reuses that same key string, while most later columns take a separate caption string.
        col = gvReceivedList.Columns.AddField(Support.StringTable2.GetString(241398))
        col.Caption = Support.StringTable2.GetString(241398)
        col.UnboundType = Support.ResourceReader.ReadInt32(123628)
        gvReceivedList.Columns.IndexOf(col)
        ' Visibility comes from an integer setting where any nonzero value shows the column and
        ' zero hides it; every column below follows this same rule.
        col.Visible = Support.ResourceReader.ReadInt32(123632) <> 0
        col = gvReceivedList.Columns.AddField(Support.StringTable2.GetString(27341))
        col.Caption = Support.StringTable2.GetString(27360)
        col.UnboundType = Support.ResourceReader.ReadInt32(123636)
        col.Visible = Support.ResourceReader.ReadInt32(123640) <> 0
        col = gvReceivedList.Columns.AddField(Support.StringTable2.GetString(235954))
        ' Giving the column a Name equal to its field key lets code find it by that name; columns
        ' added without this line keep the name the grid assigns them.
        col.Name = Support.StringTable2.GetString(235954)
        col.Caption = Support.StringTable2.GetString(241419)
        col.UnboundType = Support.ResourceReader.ReadInt32(123644)
        col.Visible = Support.ResourceReader.ReadInt32(123648) <> 0
        ' This field key is looked up again further down to set the grid's sort order, so changing
        ' it here without changing the later lookup breaks the sort.
        col = gvReceivedList.Columns.AddField(Support.StringTable2.GetString(235996))
        col.Caption = Support.StringTable2.GetString(12823)
        col.UnboundType = Support.ResourceReader.ReadInt32(123652)
        ' Cell and header alignment are read as separate settings, so a column's header and its
        ' values can be aligned differently.
        col.AppearanceCell.TextOptions.HAlignment = Support.ResourceReader.ReadInt32(123656)
        col.AppearanceHeader.TextOptions.HAlignment = Support.ResourceReader.ReadInt32(123660)
        col.Visible = Support.ResourceReader.ReadInt32(123664) <> 0
        col = gvReceivedList.Columns.AddField(Support.StringTable2.GetString(232424))
        col.Name = Support.StringTable2.GetString(232424)
        col.Caption = Support.StringTable2.GetString(231615)
        col.UnboundType = Support.ResourceReader.ReadInt32(123668)
        col.Visible = Support.ResourceReader.ReadInt32(123672) <> 0
        col = gvReceivedList.Columns.AddField(Support.StringTable2.GetString(232397))
        col.Name = Support.StringTable2.GetString(232397)
        col.Caption = Support.StringTable2.GetString(32590)
        col.UnboundType = Support.ResourceReader.ReadInt32(123676)
        col.Visible = Support.ResourceReader.ReadInt32(123680) <> 0
        col = gvReceivedList.Columns.AddField(Support.StringTable2.GetString(174947))
        col.Name = Support.StringTable2.GetString(174947)
        col.Caption = Support.StringTable2.GetString(12258)
        col.UnboundType = Support.ResourceReader.ReadInt32(123684)
        col.Visible = Support.ResourceReader.ReadInt32(123688) <> 0
        col = gvReceivedList.Columns.AddField(Support.StringTable2.GetString(134567))
        With col
            .Caption = Support.StringTable2.GetString(32685)
            .UnboundType = Support.ResourceReader.ReadInt32(123692)
            ' The last three columns share one format string and each reads its own format type,
            ' so all three are formatted in the same way.
            .DisplayFormat.FormatType = Support.ResourceReader.ReadInt32(123696)
            .DisplayFormat.FormatString = Support.StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = Support.ResourceReader.ReadInt32(123700)
            .AppearanceHeader.TextOptions.HAlignment = Support.ResourceReader.ReadInt32(123704)
            col.Visible = Support.ResourceReader.ReadInt32(123708) <> 0
        End With
        col = gvReceivedList.Columns.AddField(Support.StringTable2.GetString(32714))
        With col
            .Caption = Support.StringTable2.GetString(32731)
            .UnboundType = Support.ResourceReader.ReadInt32(123712)
            .DisplayFormat.FormatType = Support.ResourceReader.ReadInt32(123716)
            .DisplayFormat.FormatString = Support.StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = Support.ResourceReader.ReadInt32(123720)
            .AppearanceHeader.TextOptions.HAlignment = Support.ResourceReader.ReadInt32(123724)
            col.Visible = Support.ResourceReader.ReadInt32(123728) <> 0
        End With
        col = gvReceivedList.Columns.AddField(Support.StringTable2.GetString(27584))
        With col
            .Caption = Support.StringTable2.GetString(101116)
            .UnboundType = Support.ResourceReader.ReadInt32(123732)
            .DisplayFormat.FormatType = Support.ResourceReader.ReadInt32(123736)
            .DisplayFormat.FormatString = Support.StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = Support.ResourceReader.ReadInt32(123740)
            .AppearanceHeader.TextOptions.HAlignment = Support.ResourceReader.ReadInt32(123744)
            col.Visible = Support.ResourceReader.ReadInt32(123748) <> 0
        End With
        ' DirectCast throws if the grid control's main view is not a GridView, and in that case
        ' none of the options below are applied.
        With DirectCast(gcReceivedList.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' This flag decides whether the grid also generates columns from its bound data on its
            ' own, beside the columns defined above.
            .OptionsBehavior.AutoPopulateColumns = Support.ResourceReader.ReadInt32(123752) <> 0
            .OptionsView.ShowGroupPanel = Support.ResourceReader.ReadInt32(123756) <> 0
            .OptionsCustomization.AllowGroup = Support.ResourceReader.ReadInt32(123760) <> 0
            .OptionsCustomization.AllowFilter = Support.ResourceReader.ReadInt32(123764) <> 0
        End With
        With gvReceivedList
            .RowHeight = Support.ResourceReader.ReadInt32(123768)
            .ColumnPanelRowHeight = Support.ResourceReader.ReadInt32(123772)
            ' Looks up the column by the field key used for the fourth column, so that column's
            ' ordering becomes the list's default sort.
            .Columns(Support.StringTable2.GetString(235996)).SortOrder = Support.ResourceReader.ReadInt32(123776)
            .OptionsView.ShowFooter = Support.ResourceReader.ReadInt32(123780) <> 0
            .Appearance.HeaderPanel.TextOptions.WordWrap = Support.ResourceReader.ReadInt32(123784)
            ' Add and delete permissions take the raw integer without a nonzero test, so the
            ' number is converted directly to the option's value rather than to True or False.
            .OptionsBehavior.AllowAddRows = Support.ResourceReader.ReadInt32(123788)
            .OptionsBehavior.AllowDeleteRows = Support.ResourceReader.ReadInt32(123792)
            .OptionsBehavior.Editable = Support.ResourceReader.ReadInt32(123796) <> 0
            .FocusRectStyle = Support.ResourceReader.ReadInt32(123800)
            .Appearance.FocusedRow.Options.UseBackColor = Support.ResourceReader.ReadInt32(123804) <> 0
            .OptionsSelection.EnableAppearanceFocusedCell = Support.ResourceReader.ReadInt32(123808) <> 0
            .OptionsView.ShowIndicator = Support.ResourceReader.ReadInt32(123812) <> 0
            .OptionsView.GroupFooterShowMode = Support.ResourceReader.ReadInt32(123816)
        End With
    End Sub
End Class
