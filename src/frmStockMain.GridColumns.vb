' Rebuilds the detail grid's columns from scratch and then sets the grid's look and behaviour to
' read-only, with no focus highlighting. Each column comes from AddField, followed by its caption,
' unbound type, alignment and visibility. Once the columns are in place, the view settings lock
' the layout.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmStockMain
    Inherits Form

    Private Sub ConfigureGridColumns()
        Dim GridColumnIndex As GridColumn = New GridColumn()
        ' Clearing first lets this method run more than once without piling up duplicate columns.
        GridViewDetial.Columns.Clear()

        ' The first two fields are added but hidden, so their values stay in the view without
        ' being shown.
        GridColumnIndex = GridViewDetial.Columns.AddField(R(241398))
        GridColumnIndex.Caption = R(241398)
        GridColumnIndex.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridViewDetial.Columns.IndexOf(GridColumnIndex)
        GridColumnIndex.Visible = False

        GridColumnIndex = GridViewDetial.Columns.AddField(R(27341))
        GridColumnIndex.Caption = R(27360)
        GridColumnIndex.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridColumnIndex.Visible = False

        GridColumnIndex = GridViewDetial.Columns.AddField(R(235954))
        ' Only this column gets an explicit Name, so code that looks columns up by name can find
        ' it.
        GridColumnIndex.Name = R(235954)
        GridColumnIndex.Caption = R(241419)
        GridColumnIndex.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridColumnIndex.Visible = True

        ' This decimal column has a centred header and right-aligned cells, unlike the next
        ' column, whose header is right-aligned too.
        GridColumnIndex = GridViewDetial.Columns.AddField(R(235996))
        GridColumnIndex.Caption = R(12823)
        GridColumnIndex.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        GridColumnIndex.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridColumnIndex.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        GridColumnIndex.Visible = True

        GridColumnIndex = GridViewDetial.Columns.AddField(R(134567))
        With GridColumnIndex
            .Caption = R(13209)
            .UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            ' Numeric formatting is applied only here, using the format string from R(27601).
            .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .DisplayFormat.FormatString = R(27601)
            .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            GridColumnIndex.Visible = True
        End With

        Dim DetailView As GridView = CType(GridControlDetail.MainView, GridView)
        With DetailView
            ' Editing is off and focused cell or row highlighting is suppressed, so clicking a row
            ' leaves its look unchanged.
            .OptionsBehavior.Editable = False
            .OptionsView.ShowFooter = True
            .OptionsSelection.EnableAppearanceFocusedCell = False
            .OptionsSelection.EnableAppearanceFocusedRow = False
        End With

        With GridViewDetial
            .RowHeight = 25
            .ColumnPanelRowHeight = 30
            .Appearance.HeaderPanel.Font = New Font(R(538), 9.75F, FontStyle.Bold)
            .Appearance.FooterPanel.Font = New Font(R(538), 9.75F, FontStyle.Bold)
            .Appearance.Row.Font = New Font(R(538), 9.75F)
            .Appearance.GroupRow.Font = New Font(R(538), 9.75F)
            .Appearance.FocusedRow.Font = New Font(R(538), 9.75F)
            .OptionsView.ShowGroupPanel = False
            .Appearance.GroupPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
            .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
            .OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
            ' With auto-population off, binding a data source does not regenerate columns, so only
            ' the fields added above appear.
            .OptionsBehavior.AutoPopulateColumns = False
            .FocusRectStyle = DrawFocusRectStyle.None
            .Appearance.SelectedRow.Options.UseFont = True
            .OptionsMenu.EnableColumnMenu = False
            .OptionsView.ShowIndicator = False
            ' Group footers are hidden even though the main footer is shown.
            .OptionsView.GroupFooterShowMode = GroupFooterShowMode.Hidden
        End With
    End Sub

End Class
