' Sets display and behavior options on two product-form grids: GridView1 and the default view of
' grdSearch. GridView1 gets group styling, hidden column headers and auto-sized preview lines, and
' the search view becomes read-only with full-row focus, a footer and incremental search. Settings
' flags in objSettingsSec decide two optional parts.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ConfigureProductGrid2()


        With GridView1
            .IndicatorWidth = 30
            .OptionsPrint.AutoWidth = False
            .OptionsBehavior.AlignGroupSummaryInGroupRow = DevExpress.Utils.DefaultBoolean.True

            .GroupPanelText = Support.StringTable2.GetString(538)

            .Appearance.GroupRow.BackColor2 = Color.Gainsboro
            .Appearance.GroupFooter.Options.UseForeColor = True
            .OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
            Me.GridView1.OptionsMenu.EnableColumnMenu = False
            Me.GridView1.OptionsView.ColumnAutoWidth = True
            Me.GridView1.OptionsView.ShowColumnHeaders = False

            If objSettingsSec!xsProductWrap Then Me.GridView1.Columns("remark").ColumnEdit = repDescCol

            Me.GridView1.OptionsView.AutoCalcPreviewLineCount = True
            Me.repDescCol.AutoHeight = True
            Me.GridView1.OptionsDetail.AllowZoomDetail = True

        End With

        ' CType throws if the default view is not a GridView, so the options below assume
        ' grdSearch shows a grid view.
        With CType(grdSearch.DefaultView, GridView)
            .Appearance.FocusedRow.FontStyle = FontStyle.Regular
            .Appearance.FocusedRow.BackColor = Color.DeepSkyBlue
            .OptionsBehavior.Editable = False
            .OptionsBehavior.AlignGroupSummaryInGroupRow = DevExpress.Utils.DefaultBoolean.True
            .Appearance.FocusedRow.ForeColor = Color.Black
            .FocusRectStyle = DrawFocusRectStyle.RowFullFocus
            .OptionsSelection.UseIndicatorForSelection = True
            .OptionsMenu.EnableColumnMenu = False
            .OptionsMenu.EnableFooterMenu = False
            .IndicatorWidth = 35

            ' With compact tooltips on, the built-in footer, header, cell and group-panel hints
            ' are turned off so only tipOwner supplies tips.
            If objSettingsSec!xsCompactTooltipDisplay Then
                .ToolTipController = tipOwner

                .OptionsHint.ShowFooterHints = False
                .OptionsHint.ShowColumnHeaderHints = False
                .OptionsHint.ShowCellHints = False
                .OptionsHint.ShowGroupPanelHints = False
            End If

            .OptionsView.ShowFooter = True
            .OptionsBehavior.AllowIncrementalSearch = True

        End With
    End Sub
End Class
