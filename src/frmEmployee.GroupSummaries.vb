' Builds the employee grid's five columns and view options from string-table and resource lookups,
' then adds footer and per-group summaries to two of those columns. ConfigureGridColumns2 clears
' and recreates the columns, so it must run before GroupAllData, which finds its two columns by
' the same field-name strings used here. GroupAllData also overrides the group-panel and
' group-footer settings that ConfigureGridColumns2 reads from resources, so whichever runs last
' decides them.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.Data
Imports Support

Partial Public Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ConfigureGridColumns2()
        Dim column As New GridColumn
        ' Clearing first makes a repeat call rebuild the set instead of adding duplicate columns;
        ' settings made on the old columns elsewhere are lost.
        Me.grdEmployeeView.Columns.Clear()
        ' Each column takes its field name, caption, unbound type and visibility from lookups at
        ' fixed offsets; a visibility value of 0 hides the column and any other value shows it.
        column = Me.grdEmployeeView.Columns.AddField(StringTable2.GetString(27322))
        column.Caption = StringTable2.GetString(27322)
        column.UnboundType = CType(ResourceReader.ReadInt32(43116), UnboundColumnType)
        Me.grdEmployeeView.Columns.IndexOf(column)
        column.Visible = ResourceReader.ReadInt32(43120) <> 0
        ' This column and the fourth are the only ones given a Name, set to the same string as the
        ' field name; GroupAllData fetches this column by that string.
        column = Me.grdEmployeeView.Columns.AddField(StringTable2.GetString(17092))
        column.Name = StringTable2.GetString(17092)
        column.Caption = StringTable2.GetString(27379)
        column.UnboundType = CType(ResourceReader.ReadInt32(43124), UnboundColumnType)
        column.Visible = ResourceReader.ReadInt32(43128) <> 0
        column = Me.grdEmployeeView.Columns.AddField(StringTable2.GetString(17178))
        column.Caption = StringTable2.GetString(12823)
        column.UnboundType = CType(ResourceReader.ReadInt32(43132), UnboundColumnType)
        column.AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(43136), HorzAlignment)
        column.AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(43140), HorzAlignment)
        column.Visible = ResourceReader.ReadInt32(43144) <> 0
        column = Me.grdEmployeeView.Columns.AddField(StringTable2.GetString(11681))
        column.Name = StringTable2.GetString(11681)
        column.Caption = StringTable2.GetString(77547)
        column.UnboundType = CType(ResourceReader.ReadInt32(43148), UnboundColumnType)
        column.Visible = ResourceReader.ReadInt32(43152) <> 0
        ' GroupAllData fetches this column by this same field string and puts summaries on it, so
        ' the two strings must stay identical.
        column = Me.grdEmployeeView.Columns.AddField(StringTable2.GetString(27584))
        With column
            .Caption = StringTable2.GetString(13209)
            .UnboundType = CType(ResourceReader.ReadInt32(43156), UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(43160), FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27601)
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(43164), HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(43168), HorzAlignment)
            column.Visible = ResourceReader.ReadInt32(43172) <> 0
        End With

        With CType(Me.grdEmployee.MainView, GridView)
            ' DefaultFont is set through the AppearanceObject type rather than on this view, so
            ' the font is not limited to this grid.
            AppearanceObject.DefaultFont = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(43176))
            .OptionsBehavior.Editable = ResourceReader.ReadInt32(43180) <> 0
            ' The footer enabled here is where the column summaries from GroupAllData are shown.
            .OptionsView.ShowFooter = ResourceReader.ReadInt32(43184) <> 0
            .OptionsSelection.MultiSelect = ResourceReader.ReadInt32(43188) <> 0
            .OptionsSelection.EnableAppearanceFocusedCell = ResourceReader.ReadInt32(43192) <> 0
        End With

        With Me.grdEmployeeView
            .RowHeight = ResourceReader.ReadInt32(43196)
            .ColumnPanelRowHeight = ResourceReader.ReadInt32(43200)
            ' All five fonts share one family lookup; only the row and group-row fonts also take a
            ' style, cast from an integer to FontStyle.
            .Appearance.Row.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(43204), CType(ResourceReader.ReadInt32(43208), FontStyle))
            .Appearance.GroupRow.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(43212), CType(ResourceReader.ReadInt32(43216), FontStyle))
            .Appearance.FooterPanel.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(43220))
            .Appearance.GroupFooter.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(43224))
            .Appearance.GroupPanel.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(43228))
            .OptionsView.ShowAutoFilterRow = ResourceReader.ReadInt32(43232) <> 0
            .Appearance.HeaderPanel.TextOptions.WordWrap = CType(ResourceReader.ReadInt32(43236), WordWrap)
            ' These two are DefaultBoolean casts, not nonzero tests, so the stored integer must be
            ' a valid DefaultBoolean value.
            .OptionsBehavior.AllowAddRows = CType(ResourceReader.ReadInt32(43240), DefaultBoolean)
            .OptionsBehavior.AllowDeleteRows = CType(ResourceReader.ReadInt32(43244), DefaultBoolean)
            .OptionsBehavior.ReadOnly = ResourceReader.ReadInt32(43248) <> 0
            .FocusRectStyle = CType(ResourceReader.ReadInt32(43252), DrawFocusRectStyle)
            .Appearance.FocusedRow.Options.UseFont = ResourceReader.ReadInt32(43256) <> 0
            .OptionsPrint.AutoWidth = ResourceReader.ReadInt32(43260) <> 0
            ' GroupAllData overwrites both settings, forcing the group panel on and group footers
            ' visible only while a group is expanded.
            .OptionsView.ShowGroupPanel = ResourceReader.ReadInt32(43264) <> 0
            .OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(43268), GroupFooterShowMode)
        End With
    End Sub

    ''GROUP ALL DATA
    Public Sub GroupAllData()
        grdEmployeeView.RefreshData()
        ' Clearing first keeps repeated calls from stacking duplicate group summaries, so each
        ' call leaves exactly two.
        grdEmployeeView.GroupSummary.Clear()
        grdEmployeeView.OptionsView.ShowGroupPanel = True
        grdEmployeeView.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded

        Dim clmtotalYearly As New GridColumn
        clmtotalYearly = Me.grdEmployeeView.Columns(StringTable2.GetString(27584))
        ' The column's SummaryItem drives its footer total, while the GroupSummary.Add below adds
        ' a separate per-group summary for the same field, each with its own type read from
        ' resources.
        clmtotalYearly.SummaryItem.SummaryType = CType(ResourceReader.ReadInt32(43280), SummaryItemType)
        clmtotalYearly.SummaryItem.DisplayFormat = StringTable2.GetString(31518)
        Me.grdEmployeeView.GroupSummary.Add(CType(ResourceReader.ReadInt32(43284), SummaryItemType), StringTable2.GetString(27584))

        Dim clmNbDeclaracion As New GridColumn
        ' The second summarised column follows the same pattern.
        clmNbDeclaracion = Me.grdEmployeeView.Columns(StringTable2.GetString(17092))
        clmNbDeclaracion.SummaryItem.SummaryType = CType(ResourceReader.ReadInt32(43288), SummaryItemType)
        clmNbDeclaracion.SummaryItem.DisplayFormat = StringTable2.GetString(31559)
        Me.grdEmployeeView.GroupSummary.Add(CType(ResourceReader.ReadInt32(43292), SummaryItemType), StringTable2.GetString(17092))
    End Sub
End Class
