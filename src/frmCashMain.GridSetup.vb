' Builds and styles the DevExpress grid views on the cash form. Every option, column field name,
' caption, format, alignment, font and size comes from numbered lookups in ResourceReader and
' StringTable2, so what the grid looks like and allows is decided by those tables and not by
' literals here. ConfigureCashGrid first sets selection on dtlGrdView, then rebuilds its columns,
' then sets behavior on the main view of cashGrd, and finally applies fonts, sizes and footer
' settings to dtlGrdView.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmCashMain
    Inherits Form

    ''' <summary>
    ''' Both dtlGrdView and cashGrd must already exist, since they are used directly. Calling it
    ''' again rebuilds the same column set, because the columns are cleared first, and it makes new
    ''' Font objects each time.
    ''' </summary>
    Private Sub ConfigureCashGrid()

        ' Comparing with zero turns the stored integer into a Boolean: 0 gives False, and any
        ' other value, such as 1 or -1, gives True. Every visibility and on/off flag below uses
        ' the same rule.
        dtlGrdView.OptionsSelection.MultiSelect = ResourceReader.ReadInt32(14832) <> 0
        ' CType on an enum keeps the integer as the enum's underlying value without checking it.
        ' An integer with no matching member is still assigned rather than rejected.
        dtlGrdView.OptionsSelection.MultiSelectMode = CType(ResourceReader.ReadInt32(14836), GridMultiSelectMode)
        dtlGrdView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = CType(ResourceReader.ReadInt32(14840), DefaultBoolean)

        Dim col As GridColumn = New GridColumn

        ' Removing any existing columns makes the columns that follow appear in the order of the
        ' AddField calls below, with no duplicates left from an earlier call.
        dtlGrdView.Columns.Clear()

        ' AddField creates a column bound to the given field name, adds it to the view's
        ' collection and returns it. This first column uses the same lookup for its field name and
        ' its caption.
        col = dtlGrdView.Columns.AddField(StringTable2.GetString(27322))
        col.Caption = StringTable2.GetString(27322)
        ' Any UnboundType other than Bound makes the grid take this column's values from an
        ' expression or the unbound-data event, not from a data source field.
        col.UnboundType = CType(ResourceReader.ReadInt32(14844), UnboundColumnType)
        dtlGrdView.Columns.Add(col)
        col.Visible = ResourceReader.ReadInt32(14848) <> 0

        col = dtlGrdView.Columns.AddField(StringTable2.GetString(17092))
        col.Name = StringTable2.GetString(17092)
        col.Caption = StringTable2.GetString(27379)
        col.UnboundType = CType(ResourceReader.ReadInt32(14852), UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(14856) <> 0

        col = dtlGrdView.Columns.AddField(StringTable2.GetString(27406))
        col.Name = StringTable2.GetString(27406)
        col.Caption = StringTable2.GetString(27431)
        col.UnboundType = CType(ResourceReader.ReadInt32(14860), UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(14864) <> 0

        col = dtlGrdView.Columns.AddField(StringTable2.GetString(9004))
        col.Caption = StringTable2.GetString(9004)
        col.Caption = StringTable2.GetString(9357)
        col.UnboundType = CType(ResourceReader.ReadInt32(14868), UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(14872) <> 0

        col = dtlGrdView.Columns.AddField(StringTable2.GetString(9027))
        Dim cashView As GridView
        With col
            .Caption = StringTable2.GetString(27638)
            .UnboundType = CType(ResourceReader.ReadInt32(14876), UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(14880), FormatType)
            ' All three numeric columns use lookup 27653 as their format string, so their values
            ' are shown in the same way.
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(14884), HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(14888), HorzAlignment)
            dtlGrdView.Columns.Add(col)
            col.Visible = ResourceReader.ReadInt32(14892) <> 0
        End With

        col = dtlGrdView.Columns.AddField(StringTable2.GetString(18436))
        With col
            .Caption = StringTable2.GetString(18567)
            .UnboundType = CType(ResourceReader.ReadInt32(14896), UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(14900), FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(14904), HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(14908), HorzAlignment)
            dtlGrdView.Columns.Add(col)
            col.Visible = ResourceReader.ReadInt32(14912) <> 0
        End With

        col = dtlGrdView.Columns.AddField(StringTable2.GetString(27700))
        With col
            .Caption = StringTable2.GetString(13209)
            .UnboundType = CType(ResourceReader.ReadInt32(14916), UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(14920), FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(14924), HorzAlignment)
            ' Unlike the earlier formatted columns, this one sets the alignment of its cells as
            ' well as its header.
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(14928), HorzAlignment)
            col.Visible = ResourceReader.ReadInt32(14932) <> 0
        End With

        col = dtlGrdView.Columns.AddField(StringTable2.GetString(17178))
        col.Caption = StringTable2.GetString(12823)
        col.UnboundType = CType(ResourceReader.ReadInt32(14936), UnboundColumnType)
        col.AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(14940), HorzAlignment)
        col.AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(14944), HorzAlignment)
        col.Visible = ResourceReader.ReadInt32(14948) <> 0

        ' DirectCast throws InvalidCastException if cashGrd.MainView is not a GridView. The
        ' editing, group panel, filter and sort options below apply to that view, not to
        ' dtlGrdView.
        cashView = DirectCast(cashGrd.MainView, GridView)
        With cashView
            .OptionsBehavior.Editable = ResourceReader.ReadInt32(14952) <> 0
            .OptionsView.ShowGroupPanel = ResourceReader.ReadInt32(14956) <> 0
            .OptionsCustomization.AllowFilter = ResourceReader.ReadInt32(14960) <> 0
            .OptionsCustomization.AllowSort = ResourceReader.ReadInt32(14964) <> 0
        End With

        With dtlGrdView
            ' Every font here uses family 538. The style is cast to the FontStyle flags, so an
            ' integer such as 3 gives Bold (1) together with Italic (2).
            .Appearance.HeaderPanel.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(14968), CType(ResourceReader.ReadInt32(14972), FontStyle))
            .ColumnPanelRowHeight = ResourceReader.ReadInt32(14976)
            .RowHeight = ResourceReader.ReadInt32(14980)
            .Appearance.Row.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(14984), CType(ResourceReader.ReadInt32(14988), FontStyle))
            .Appearance.FooterPanel.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(14992), CType(ResourceReader.ReadInt32(14996), FontStyle))
            ' The two-argument Font constructor is used for the group fonts, so they always get
            ' the regular style.
            .Appearance.GroupRow.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(15000))
            .Appearance.GroupFooter.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(15004))
            .Appearance.GroupPanel.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(15008))
            .OptionsView.ColumnAutoWidth = ResourceReader.ReadInt32(15012) <> 0
            .Appearance.HeaderPanel.TextOptions.WordWrap = CType(ResourceReader.ReadInt32(15016), WordWrap)
            ' DefaultBoolean has a third state, Default, which lets the grid use its own setting,
            ' so these two options are not plain on/off values.
            .OptionsBehavior.AllowAddRows = CType(ResourceReader.ReadInt32(15020), DefaultBoolean)
            .OptionsBehavior.AllowDeleteRows = CType(ResourceReader.ReadInt32(15024), DefaultBoolean)
            .OptionsBehavior.AllowIncrementalSearch = ResourceReader.ReadInt32(15028) <> 0
            .FocusRectStyle = CType(ResourceReader.ReadInt32(15032), DrawFocusRectStyle)
            .Appearance.FocusedRow.Options.UseFont = ResourceReader.ReadInt32(15036) <> 0
            .OptionsSelection.EnableAppearanceFocusedCell = ResourceReader.ReadInt32(15040) <> 0
            ' The footer font set above only shows when this flag turns the footer on.
            ' GroupFooterShowMode separately controls the footers under group rows.
            .OptionsView.ShowFooter = ResourceReader.ReadInt32(15044) <> 0
            .OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(15048), GroupFooterShowMode)
        End With
    End Sub

End Class
