' Builds the eight columns of the SplitsView grid, then sets fonts, row sizes and behaviour
' options on the grid. Every field name, caption, format string and font face comes from
' Support.StringTable2. Every number, flag and enum value comes from Support.ResourceReader. The
' integer keys rise by four for each value read, so each setting has its own slot. The method
' works on the Splits control, its SplitsView and the process-wide default font, so those controls
' must exist before it runs.
Imports DevExpress.XtraExport
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Class frmCashToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Columns are added in display order. Each one is created by AddField, then given a caption
    ''' and unbound type, optional alignment and format, and finally its visibility. A new column
    ''' should follow the same pattern to match the others.
    ''' </summary>
    Private Sub ConfigureGridColumns()
        Dim column As GridColumn = New GridColumn()
        ' Clearing first means a second call rebuilds the column set instead of appending
        ' duplicates of the eight fields.
        SplitsView.Columns.Clear()
        ' The first column reuses its field-name key for the caption, so its header text equals
        ' its field name. Later columns read their captions from separate keys, such as field
        ' 27341 with caption 27360.
        column = SplitsView.Columns.AddField(Support.StringTable2.GetString(27322))
        column.Caption = Support.StringTable2.GetString(27322)
        column.UnboundType = CType(Support.ResourceReader.ReadInt32(17992), DevExpress.Data.UnboundColumnType)
        SplitsView.Columns.IndexOf(column)
        ' Each Visible flag is stored as an integer. Any nonzero value shows the column, so 1 or
        ' -1 both mean visible and only 0 hides it.
        column.Visible = Support.ResourceReader.ReadInt32(17996) <> 0
        column = SplitsView.Columns.AddField(Support.StringTable2.GetString(27341))
        column.Caption = Support.StringTable2.GetString(27360)
        column.UnboundType = CType(Support.ResourceReader.ReadInt32(18000), DevExpress.Data.UnboundColumnType)
        column.Visible = Support.ResourceReader.ReadInt32(18004) <> 0
        column = SplitsView.Columns.AddField(Support.StringTable2.GetString(17092))
        column.FieldName = Support.StringTable2.GetString(17092)
        column.Caption = Support.StringTable2.GetString(27379)
        column.UnboundType = CType(Support.ResourceReader.ReadInt32(18008), DevExpress.Data.UnboundColumnType)
        column.Visible = Support.ResourceReader.ReadInt32(18012) <> 0
        column = SplitsView.Columns.AddField(Support.StringTable2.GetString(27406))
        column.FieldName = Support.StringTable2.GetString(27406)
        column.Caption = Support.StringTable2.GetString(27431)
        column.UnboundType = CType(Support.ResourceReader.ReadInt32(18016), DevExpress.Data.UnboundColumnType)
        column.Visible = Support.ResourceReader.ReadInt32(18020) <> 0
        column = SplitsView.Columns.AddField(Support.StringTable2.GetString(17178))
        column.Caption = Support.StringTable2.GetString(12823)
        column.UnboundType = CType(Support.ResourceReader.ReadInt32(18024), DevExpress.Data.UnboundColumnType)
        ' Cell and header alignment are read from separate keys, so a column's header can be
        ' aligned differently from its values.
        column.AppearanceCell.TextOptions.HAlignment = CType(Support.ResourceReader.ReadInt32(18028), DevExpress.Utils.HorzAlignment)
        column.AppearanceHeader.TextOptions.HAlignment = CType(Support.ResourceReader.ReadInt32(18032), DevExpress.Utils.HorzAlignment)
        column.Visible = Support.ResourceReader.ReadInt32(18036) <> 0
        column = SplitsView.Columns.AddField(Support.StringTable2.GetString(27452))
        column.Caption = Support.StringTable2.GetString(27467)
        column.UnboundType = CType(Support.ResourceReader.ReadInt32(18040), DevExpress.Data.UnboundColumnType)
        column.AppearanceCell.TextOptions.HAlignment = CType(Support.ResourceReader.ReadInt32(18044), DevExpress.Utils.HorzAlignment)
        column.AppearanceHeader.TextOptions.HAlignment = CType(Support.ResourceReader.ReadInt32(18048), DevExpress.Utils.HorzAlignment)
        column.Visible = Support.ResourceReader.ReadInt32(18052) <> 0
        column = SplitsView.Columns.AddField(Support.StringTable2.GetString(17201))
        column.FieldName = Support.StringTable2.GetString(17201)
        column.Caption = Support.StringTable2.GetString(27496)
        column.UnboundType = CType(Support.ResourceReader.ReadInt32(18056), DevExpress.Data.UnboundColumnType)
        ' The grid interprets FormatString according to FormatType, so these two stored values
        ' must agree for the pattern to affect the displayed text.
        column.DisplayFormat.FormatType = CType(Support.ResourceReader.ReadInt32(18060), DevExpress.Utils.FormatType)
        column.DisplayFormat.FormatString = Support.StringTable2.GetString(27527)
        column.AppearanceCell.TextOptions.HAlignment = CType(Support.ResourceReader.ReadInt32(18064), DevExpress.Utils.HorzAlignment)
        column.AppearanceHeader.TextOptions.HAlignment = CType(Support.ResourceReader.ReadInt32(18068), DevExpress.Utils.HorzAlignment)
        column.Visible = Support.ResourceReader.ReadInt32(18072) <> 0
        column = SplitsView.Columns.AddField(Support.StringTable2.GetString(27584))
        Dim mainView As GridView
        ' The With block configures the last column. Visible is set through the column variable,
        ' which is the same object as the With target.
        With column
            .Caption = Support.StringTable2.GetString(13209)
            .UnboundType = CType(Support.ResourceReader.ReadInt32(18076), DevExpress.Data.UnboundColumnType)
            .DisplayFormat.FormatType = CType(Support.ResourceReader.ReadInt32(18080), DevExpress.Utils.FormatType)
            .DisplayFormat.FormatString = Support.StringTable2.GetString(27601)
            .AppearanceCell.TextOptions.HAlignment = CType(Support.ResourceReader.ReadInt32(18084), DevExpress.Utils.HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(Support.ResourceReader.ReadInt32(18088), DevExpress.Utils.HorzAlignment)
            column.Visible = Support.ResourceReader.ReadInt32(18092) <> 0
        End With
        ' CType raises an InvalidCastException if Splits.MainView is not a GridView, so the grid's
        ' main view must be a GridView before this runs.
        mainView = CType(Splits.MainView, GridView)
        ' AppearanceObject.DefaultFont is a shared property, so this changes the default font for
        ' DevExpress appearances across the application, not only this grid. The face name uses
        ' the same string key as the explicit fonts below.
        DevExpress.Utils.AppearanceObject.DefaultFont = New Font(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(18096))
        With mainView
            ' These four options are applied to the grid's main view. A stored zero turns each
            ' option off, and any other value turns it on.
            .OptionsBehavior.ReadOnly = Support.ResourceReader.ReadInt32(18100) <> 0
            .OptionsView.ShowGroupPanel = Support.ResourceReader.ReadInt32(18104) <> 0
            .OptionsCustomization.AllowColumnMoving = Support.ResourceReader.ReadInt32(18108) <> 0
            .OptionsCustomization.AllowGroup = Support.ResourceReader.ReadInt32(18112) <> 0
        End With
        With SplitsView
            .RowHeight = Support.ResourceReader.ReadInt32(18116)
            .ColumnPanelRowHeight = Support.ResourceReader.ReadInt32(18120)
            ' Header and footer fonts take both a size and a FontStyle from storage. The row,
            ' group-row and focused-row fonts below pass only a size, so they keep the regular
            ' style.
            .Appearance.HeaderPanel.Font = New Font(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(18124), CType(Support.ResourceReader.ReadInt32(18128), FontStyle))
            .Appearance.FooterPanel.Font = New Font(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(18132), CType(Support.ResourceReader.ReadInt32(18136), FontStyle))
            .Appearance.Row.Font = New Font(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(18140))
            .Appearance.GroupRow.Font = New Font(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(18144))
            .Appearance.FocusedRow.Font = New Font(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(18148))
            .OptionsView.ShowIndicator = Support.ResourceReader.ReadInt32(18152) <> 0
            .Appearance.Preview.TextOptions.WordWrap = CType(Support.ResourceReader.ReadInt32(18156), DevExpress.Utils.WordWrap)
            ' AllowAddRows and AllowDeleteRows are DefaultBoolean, a three-state value. The stored
            ' integer is therefore cast rather than compared with zero like the plain Boolean
            ' options.
            .OptionsBehavior.AllowAddRows = CType(Support.ResourceReader.ReadInt32(18160), DevExpress.Utils.DefaultBoolean)
            .OptionsBehavior.AllowDeleteRows = CType(Support.ResourceReader.ReadInt32(18164), DevExpress.Utils.DefaultBoolean)
            .OptionsBehavior.Editable = Support.ResourceReader.ReadInt32(18168) <> 0
            ' CType to an enum does not check that the integer is a defined member, so the stored
            ' value reaches the grid unchanged.
            .FocusRectStyle = CType(Support.ResourceReader.ReadInt32(18172), DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
            .Appearance.SelectedRow.Options.UseTextOptions = Support.ResourceReader.ReadInt32(18176) <> 0
            .OptionsSelection.EnableAppearanceFocusedCell = Support.ResourceReader.ReadInt32(18180) <> 0
            ' With ColumnAutoWidth on, columns are stretched or shrunk to fill the view width.
            ' With it off, they keep their own widths and a horizontal scroll bar can appear.
            .OptionsView.ColumnAutoWidth = Support.ResourceReader.ReadInt32(18184) <> 0
            .OptionsView.GroupFooterShowMode = CType(Support.ResourceReader.ReadInt32(18188), DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        End With
    End Sub

End Class
