' Sets up two DevExpress grid views on the form. The main view in dataGrid gets its selection
' mode, a rebuilt set of six columns, and its fonts, lines and footers. The main view of
' grdSummary gets a few layout and menu options. Every number and flag is read from ResourceReader
' by an integer key, and every text, such as field names, a format string and a font name, comes
' from StringTable2. Each property is set through a helper's Invoke call, which takes the target
' object first and the value second.
Imports Support

Partial Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    Private Sub Initialize()
        ' A boolean option is made by comparing the stored integer with zero, so 0 gives False and
        ' any other value, such as 1 or -1, gives True. The selection options object is fetched
        ' again for each of these three calls.
        RowMultiSelectOptionSetter.Invoke(SelectionOptionsReader.Invoke(dataGrid), ResourceReader.ReadInt32(122072) <> 0)
        GridMultiSelectSetter.Invoke(SelectionOptionsReader.Invoke(dataGrid), CType(ResourceReader.ReadInt32(122076), DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode))
        ' The integer keys rise by four from one read to the next through the whole method, so
        ' each setting reads its own stored value.
        CheckBoxSelectorHeaderSetter.Invoke(SelectionOptionsReader.Invoke(dataGrid), CType(ResourceReader.ReadInt32(122080), DevExpress.Utils.DefaultBoolean))

        'カラム設定.
        Dim wCol As DevExpress.XtraGrid.Columns.GridColumn = GridColumnFactory.Invoke()
        ' Emptying the collection that FieldColumnAdder later appends to means the grid ends up
        ' with only the six columns built below, even if the collection already held columns.
        ListClearer.Invoke(UnitHolder.Invoke(dataGrid))

        ' Each column block follows one order: add the column under a field-name string, pass a
        ' second string to ProtectedSelfHolder090, set the unbound type, then call ReceiptPrinter2
        ' with a flag. Here both strings use the same key.
        wCol = FieldColumnAdder.Invoke(UnitHolder.Invoke(dataGrid), StringTable2.GetString(241398))
        ProtectedSelfHolder090.Invoke(wCol, StringTable2.GetString(241398))
        UnboundTypeSetter.Invoke(wCol, CType(ResourceReader.ReadInt32(122084), DevExpress.Data.UnboundColumnType))
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(dataGrid), wCol)
        ReceiptPrinter2.Invoke(wCol, ResourceReader.ReadInt32(122088) <> 0)

        ' Unlike the first column, this one also passes its field-name string to
        ' ColumnFieldNameSetter, as the third and fifth columns do. It also gives
        ' ProtectedSelfHolder090 a string other than the field name.
        wCol = FieldColumnAdder.Invoke(UnitHolder.Invoke(dataGrid), StringTable2.GetString(235954))
        ColumnFieldNameSetter.Invoke(wCol, StringTable2.GetString(235954))
        ProtectedSelfHolder090.Invoke(wCol, StringTable2.GetString(241419))
        UnboundTypeSetter.Invoke(wCol, CType(ResourceReader.ReadInt32(122092), DevExpress.Data.UnboundColumnType))
        ReceiptPrinter2.Invoke(wCol, ResourceReader.ReadInt32(122096) <> 0)

        wCol = FieldColumnAdder.Invoke(UnitHolder.Invoke(dataGrid), StringTable2.GetString(232424))
        ColumnFieldNameSetter.Invoke(wCol, StringTable2.GetString(232424))
        ProtectedSelfHolder090.Invoke(wCol, StringTable2.GetString(231615))
        UnboundTypeSetter.Invoke(wCol, CType(ResourceReader.ReadInt32(122100), DevExpress.Data.UnboundColumnType))
        ReceiptPrinter2.Invoke(wCol, ResourceReader.ReadInt32(122104) <> 0)

        ' The fourth column skips ColumnFieldNameSetter. It adds separate horizontal alignments
        ' for its cells and its header, each cast from its own stored integer.
        wCol = FieldColumnAdder.Invoke(UnitHolder.Invoke(dataGrid), StringTable2.GetString(235996))
        ProtectedSelfHolder090.Invoke(wCol, StringTable2.GetString(12823))
        UnboundTypeSetter.Invoke(wCol, CType(ResourceReader.ReadInt32(122108), DevExpress.Data.UnboundColumnType))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(wCol)), CType(ResourceReader.ReadInt32(122112), DevExpress.Utils.HorzAlignment))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(HeaderAppearanceGetter.Invoke(wCol)), CType(ResourceReader.ReadInt32(122116), DevExpress.Utils.HorzAlignment))
        ReceiptPrinter2.Invoke(wCol, ResourceReader.ReadInt32(122120) <> 0)

        wCol = FieldColumnAdder.Invoke(UnitHolder.Invoke(dataGrid), StringTable2.GetString(11681))
        ColumnFieldNameSetter.Invoke(wCol, StringTable2.GetString(11681))
        ProtectedSelfHolder090.Invoke(wCol, StringTable2.GetString(131340))
        UnboundTypeSetter.Invoke(wCol, CType(ResourceReader.ReadInt32(122124), DevExpress.Data.UnboundColumnType))
        ReceiptPrinter2.Invoke(wCol, ResourceReader.ReadInt32(122128) <> 0)

        ' grvSummary is only declared here. It is assigned once this column is finished, and it
        ' belongs to the summary grid, not to dataGrid.
        wCol = FieldColumnAdder.Invoke(UnitHolder.Invoke(dataGrid), StringTable2.GetString(27584))
        Dim grvSummary As DevExpress.XtraGrid.Views.Grid.GridView
        ProtectedSelfHolder090.Invoke(wCol, StringTable2.GetString(13209))
        UnboundTypeSetter.Invoke(wCol, CType(ResourceReader.ReadInt32(122132), DevExpress.Data.UnboundColumnType))
        ' The format type and the format string are both applied to the object returned by
        ' DisplayFormatGetter for this column.
        FormatTypeSetter.Invoke(DisplayFormatGetter.Invoke(wCol), CType(ResourceReader.ReadInt32(122136), DevExpress.Utils.FormatType))
        FormatStringSetter.Invoke(DisplayFormatGetter.Invoke(wCol), StringTable2.GetString(27653))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(wCol)), CType(ResourceReader.ReadInt32(122140), DevExpress.Utils.HorzAlignment))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(HeaderAppearanceGetter.Invoke(wCol)), CType(ResourceReader.ReadInt32(122144), DevExpress.Utils.HorzAlignment))
        ReceiptPrinter2.Invoke(wCol, ResourceReader.ReadInt32(122148) <> 0)

        ' The main view of grdSummary is cast to a GridView so that its view, panel and menu
        ' options can be reached. Only the next four settings touch the summary grid.
        grvSummary = GridViewDirectCaster.CastToGridView(MainViewGetter.Invoke(grdSummary))
        ColumnAutoWidthSetter.Invoke(ViewOptionsReader.Invoke(grvSummary), ResourceReader.ReadInt32(122152) <> 0)
        GroupPanelShowSetter.Invoke(ProtectedSelfHolder123.Invoke(grvSummary), ResourceReader.ReadInt32(122156) <> 0)
        FooterMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(grvSummary), ResourceReader.ReadInt32(122160) <> 0)
        ColumnMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(grvSummary), ResourceReader.ReadInt32(122164) <> 0)

        ' All six font settings use the same font-name string. The row, header-panel and footer
        ' fonts also take a style cast from a stored integer, and each reads its own size key.
        AppearanceFontSetter.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(dataGrid)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(122168), CType(ResourceReader.ReadInt32(122172), FontStyle)))
        IndicatorWidthSetter.Invoke(dataGrid, ResourceReader.ReadInt32(122176))
        GridViewRowHeightSetter.Invoke(dataGrid, ResourceReader.ReadInt32(122180))
        AppearanceFontSetter.Invoke(HeaderPanelAppearanceReader.Invoke(InstanceHolder092.Invoke(dataGrid)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(122184), CType(ResourceReader.ReadInt32(122188), FontStyle)))
        AppearanceFontSetter.Invoke(FooterAppearanceGetter.Invoke(InstanceHolder092.Invoke(dataGrid)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(122192), CType(ResourceReader.ReadInt32(122196), FontStyle)))
        ' Focused, selected and group rows get fonts from SharedHolder015.Create, which is given
        ' only the name and a size, with no style argument.
        AppearanceFontSetter.Invoke(FocusedRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(dataGrid)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(122200)))
        AppearanceFontSetter.Invoke(SelectedRowAppearanceReader.Invoke(InstanceHolder092.Invoke(dataGrid)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(122204)))
        AppearanceFontSetter.Invoke(GroupRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(dataGrid)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(122208)))
        ' From here the settings act on dataGrid again, partly through ProtectedSelfHolder123,
        ' which the two footer settings at the end also use.
        RowIndicatorFlagSetter.Invoke(ProtectedSelfHolder123.Invoke(dataGrid), ResourceReader.ReadInt32(122212) <> 0)
        WordWrapSetter.Invoke(TextOptionsReader.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(dataGrid))), CType(ResourceReader.ReadInt32(122216), DevExpress.Utils.WordWrap))
        VerticalLinesSetter.Invoke(ViewOptionsReader.Invoke(dataGrid), CType(ResourceReader.ReadInt32(122220), DevExpress.Utils.DefaultBoolean))
        HorizontalLinesSetter.Invoke(ViewOptionsReader.Invoke(dataGrid), CType(ResourceReader.ReadInt32(122224), DevExpress.Utils.DefaultBoolean))
        RowAutoHeightSetter.Invoke(ViewOptionsReader.Invoke(dataGrid), ResourceReader.ReadInt32(122228) <> 0)
        FocusRectStyleSetter.Invoke(dataGrid, CType(ResourceReader.ReadInt32(122232), DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle))
        ' The even-row appearance gets only a UseFont flag here and no font of its own. The flag
        ' again comes from a stored integer compared with zero.
        UseFontSetter.Invoke(AppearanceOptionsReader.Invoke(EvenRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(dataGrid))), ResourceReader.ReadInt32(122236) <> 0)
        FocusedCellAppearanceSetter.Invoke(SelectionOptionsReader.Invoke(dataGrid), ResourceReader.ReadInt32(122240) <> 0)
        FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Invoke(dataGrid), ResourceReader.ReadInt32(122244) <> 0)
        ' The group footer mode is cast from a stored integer to GroupFooterShowMode. A CType to
        ' an enumeration accepts any integer, so a value outside its named members passes without
        ' an error.
        GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(dataGrid), CType(ResourceReader.ReadInt32(122248), DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode))
    End Sub

End Class
