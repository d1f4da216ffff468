' Builds the columns and appearance of the quotation grid view GridView9 and sets several options
' on the main view of gridMaterielInfo. Every field name, caption, unbound type, alignment,
' format, font size, style and flag is looked up by numeric key in StringTable2 or ResourceReader,
' so those tables decide the layout. The column set is cleared first and then rebuilt in call
' order, so the order of the AddField calls is the display order. The default font for all
' DevExpress appearances is also changed here.
#Region "Imports"

Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

#End Region


Partial Public Class frmQuotationToInvoice
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Grid Method"

    ''' <summary>
    ''' Can be called more than once: the clear at the start means a second call replaces the
    ''' columns rather than adding a duplicate set.
    ''' </summary>
    Private Sub ConfigureQuotationGrid()

        Dim col As GridColumn = New GridColumn()
        ' Removes designer-created or earlier columns, so only the columns added below exist, in
        ' this order.
        GridView9.Columns.Clear()

        ' Field name and caption come from the same key, so the header shows the field name.
        ' Integer settings are cast to their enum, and visibility is true for any nonzero value.
        col = GridView9.Columns.AddField(StringTable2.GetString(205762))
        col.Caption = StringTable2.GetString(205762)
        col.UnboundType = CType(ResourceReader.ReadInt32(108652), UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(108656) <> 0

        ' The caption key differs from the field key, so the header text need not match the bound
        ' field name.
        col = GridView9.Columns.AddField(StringTable2.GetString(27341))
        col.Caption = StringTable2.GetString(27360)
        col.UnboundType = CType(ResourceReader.ReadInt32(108660), UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(108664) <> 0

        ' Name is also set here, unlike the first two columns, so this column can be found by its
        ' name as well as by its field.
        col = GridView9.Columns.AddField(StringTable2.GetString(121696))
        col.Name = StringTable2.GetString(121696)
        col.Caption = StringTable2.GetString(222897)
        col.UnboundType = CType(ResourceReader.ReadInt32(108668), UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(108672) <> 0

        col = GridView9.Columns.AddField(StringTable2.GetString(27406))
        col.Name = StringTable2.GetString(27406)
        col.Caption = StringTable2.GetString(27431)
        col.UnboundType = CType(ResourceReader.ReadInt32(108676), UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(108680) <> 0

        ' Cell text and header text alignment are read separately, so a column's values and its
        ' header can be aligned differently.
        col = GridView9.Columns.AddField(StringTable2.GetString(121719))
        col.Caption = StringTable2.GetString(12823)
        col.UnboundType = CType(ResourceReader.ReadInt32(108684), UnboundColumnType)
        col.AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(108688), HorzAlignment)
        col.AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(108692), HorzAlignment)
        col.Visible = ResourceReader.ReadInt32(108696) <> 0

        col = GridView9.Columns.AddField(StringTable2.GetString(27452))
        col.Caption = StringTable2.GetString(27467)
        col.UnboundType = CType(ResourceReader.ReadInt32(108700), UnboundColumnType)
        col.AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(108704), HorzAlignment)
        col.AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(108708), HorzAlignment)
        col.Visible = ResourceReader.ReadInt32(108712) <> 0

        col = GridView9.Columns.AddField(StringTable2.GetString(183666))
        col.Name = StringTable2.GetString(183666)
        col.Caption = StringTable2.GetString(183689)
        col.UnboundType = CType(ResourceReader.ReadInt32(108716), UnboundColumnType)
        col.AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(108720), HorzAlignment)
        col.AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(108724), HorzAlignment)
        col.Visible = ResourceReader.ReadInt32(108728) <> 0

        ' Only this column gets a display format. The format type and format string change how
        ' values are shown, not the values themselves.
        col = GridView9.Columns.AddField(StringTable2.GetString(27584))
        Dim view As GridView
        With col
            .Caption = StringTable2.GetString(13209)
            .UnboundType = CType(ResourceReader.ReadInt32(108732), UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(108736), FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27601)
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(108740), HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(108744), HorzAlignment)
            col.Visible = ResourceReader.ReadInt32(108748) <> 0
        End With

        ' DirectCast throws if gridMaterielInfo's main view is not a GridView. The options set on
        ' this view do not affect GridView9.
        view = DirectCast(gridMaterielInfo.MainView, GridView)
        ' DefaultFont is set through the type, so it is shared. It applies to every appearance
        ' that does not set its own font, not only to these grids.
        AppearanceObject.DefaultFont = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(108752))

        With view
            .OptionsBehavior.AutoExpandAllGroups = ResourceReader.ReadInt32(108756) <> 0
            .OptionsView.ShowAutoFilterRow = ResourceReader.ReadInt32(108760) <> 0
            .OptionsFind.ShowCloseButton = ResourceReader.ReadInt32(108764) <> 0
            .OptionsFind.AlwaysVisible = ResourceReader.ReadInt32(108768) <> 0
        End With

        With GridView9
            .RowHeight = ResourceReader.ReadInt32(108772)
            .ColumnPanelRowHeight = ResourceReader.ReadInt32(108776)
            ' One font family key serves every font below. Header and row fonts also take a style;
            ' the footer and group fonts take only a size.
            .Appearance.HeaderPanel.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(108780), CType(ResourceReader.ReadInt32(108784), FontStyle))
            .Appearance.Row.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(108788), CType(ResourceReader.ReadInt32(108792), FontStyle))
            .Appearance.FooterPanel.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(108796))
            .Appearance.GroupFooter.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(108800))
            .Appearance.GroupRow.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(108804))
            .OptionsView.ShowGroupPanel = ResourceReader.ReadInt32(108808) <> 0
            .Appearance.Preview.TextOptions.WordWrap = CType(ResourceReader.ReadInt32(108812), WordWrap)
            ' These options are DefaultBoolean, whose third state defers to the control's default,
            ' so the integer is cast rather than compared with zero.
            .OptionsBehavior.AllowAddRows = CType(ResourceReader.ReadInt32(108816), DefaultBoolean)
            .OptionsBehavior.AllowDeleteRows = CType(ResourceReader.ReadInt32(108820), DefaultBoolean)
            ' Editable is a plain Boolean, so it uses the nonzero test like the visibility flags.
            .OptionsBehavior.Editable = ResourceReader.ReadInt32(108824) <> 0
            .FocusRectStyle = CType(ResourceReader.ReadInt32(108828), DrawFocusRectStyle)
            .Appearance.FocusedRow.Options.UseBackColor = ResourceReader.ReadInt32(108832) <> 0
            .OptionsSelection.EnableAppearanceFocusedCell = ResourceReader.ReadInt32(108836) <> 0
            .OptionsView.ShowFooter = ResourceReader.ReadInt32(108840) <> 0
            .OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(108844), GroupFooterShowMode)
        End With
    End Sub

#End Region


End Class
