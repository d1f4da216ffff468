' Builds the invoice grid's layout at run time. It sets multi-selection on gvInvoice and the
' enabled state of pnlInvoice, clears the view's column collection, then adds nine columns, one
' block per column. Every setting comes from ResourceReader or StringTable2 lookups, so what the
' grid looks like follows the stored values more than this code. Each block starts by reassigning
' col from FieldColumnAdder and then configures that column. After all columns exist, the method
' sorts one of them, sets options on gcInvoice's main view, and sets fonts, sizes and line options
' on gvInvoice.
#Region " Imports "

Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports Support

#End Region

Partial Public Class frmInvoiceMain
    Inherits System.Windows.Forms.Form


    Private Sub InitializeInvoiceGrid2()

        ' Every Boolean setting in this method is read as an Int32 and compared with zero. A
        ' stored 0 gives False, and any other value, such as 1 or -1, gives True.
        RowMultiSelectOptionSetter.Invoke(SelectionOptionsReader.Invoke(gvInvoice), ResourceReader.ReadInt32(78576) <> 0)
        EnabledStateSetter.Invoke(pnlInvoice, ResourceReader.ReadInt32(78580) <> 0)

        Dim col As GridColumn = GridColumnFactory.Invoke()
        ' Called before the first FieldColumnAdder, so whatever ListClearer does to the UnitHolder
        ' collection is done before any of the nine columns is added. Moving it lower would make
        ' it act on columns already added.
        ListClearer.Invoke(UnitHolder.Invoke(gvInvoice))

        ' col now refers to the column FieldColumnAdder returned, and every later call in the
        ' block configures that column. A call moved above this reassignment would change the
        ' previous block's column instead.
        col = FieldColumnAdder.Invoke(UnitHolder.Invoke(gvInvoice), StringTable2.GetString(27322))
        ' This block passes the same key to FieldColumnAdder and ProtectedSelfHolder090. The next
        ' block instead gives its add key to ColumnFieldNameSetter and a different key to
        ' ProtectedSelfHolder090.
        ProtectedSelfHolder090.Invoke(col, StringTable2.GetString(27322))
        ' CType turns the stored integer into UnboundColumnType without a range check. A value
        ' with no matching member stays as an undefined enum value rather than raising an error,
        ' and the same holds for every enum cast in this method.
        UnboundTypeSetter.Invoke(col, CType(ResourceReader.ReadInt32(78584), UnboundColumnType))
        ' Only some column blocks pass the new column to ColumnIndexFinder. Keep each column's pairing as
        ' it is when columns are moved or copied.
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(gvInvoice), col)
        ReceiptPrinter2.Invoke(col, ResourceReader.ReadInt32(78588) <> 0)

        col = FieldColumnAdder.Invoke(UnitHolder.Invoke(gvInvoice), StringTable2.GetString(17092))
        ColumnFieldNameSetter.Invoke(col, StringTable2.GetString(17092))
        ProtectedSelfHolder090.Invoke(col, StringTable2.GetString(27379))
        UnboundTypeSetter.Invoke(col, CType(ResourceReader.ReadInt32(78592), UnboundColumnType))
        ReceiptPrinter2.Invoke(col, ResourceReader.ReadInt32(78596) <> 0)

        col = FieldColumnAdder.Invoke(UnitHolder.Invoke(gvInvoice), StringTable2.GetString(27406))
        ColumnFieldNameSetter.Invoke(col, StringTable2.GetString(27406))
        ProtectedSelfHolder090.Invoke(col, StringTable2.GetString(27431))
        UnboundTypeSetter.Invoke(col, CType(ResourceReader.ReadInt32(78600), UnboundColumnType))
        ReceiptPrinter2.Invoke(col, ResourceReader.ReadInt32(78604) <> 0)

        col = FieldColumnAdder.Invoke(UnitHolder.Invoke(gvInvoice), StringTable2.GetString(9004))
        ProtectedSelfHolder090.Invoke(col, StringTable2.GetString(9004))
        ' ProtectedSelfHolder090 is called twice on this column with two different keys. This call
        ' runs last, so if it replaces a single value, this key is the one that remains.
        ProtectedSelfHolder090.Invoke(col, StringTable2.GetString(9357))
        UnboundTypeSetter.Invoke(col, CType(ResourceReader.ReadInt32(78608), UnboundColumnType))
        ReceiptPrinter2.Invoke(col, ResourceReader.ReadInt32(78612) <> 0)

        col = FieldColumnAdder.Invoke(UnitHolder.Invoke(gvInvoice), StringTable2.GetString(9027))
        ProtectedSelfHolder090.Invoke(col, StringTable2.GetString(27638))
        UnboundTypeSetter.Invoke(col, CType(ResourceReader.ReadInt32(78616), UnboundColumnType))
        ' Four columns share format string key 27653, so changing that one entry changes the
        ' display format of all four, while each column keeps its own stored format type.
        FormatTypeSetter.Invoke(DisplayFormatGetter.Invoke(col), CType(ResourceReader.ReadInt32(78620), FormatType))
        FormatStringSetter.Invoke(DisplayFormatGetter.Invoke(col), StringTable2.GetString(27653))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(col)), CType(ResourceReader.ReadInt32(78624), HorzAlignment))
        ' Both alignment calls in this block and the next go to the cell appearance's text
        ' options. The value from the later read is applied last, so it decides the cell
        ' alignment.
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(col)), CType(ResourceReader.ReadInt32(78628), HorzAlignment))
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(gvInvoice), col)
        ReceiptPrinter2.Invoke(col, ResourceReader.ReadInt32(78632) <> 0)

        col = FieldColumnAdder.Invoke(UnitHolder.Invoke(gvInvoice), StringTable2.GetString(18436))
        ProtectedSelfHolder090.Invoke(col, StringTable2.GetString(18567))
        UnboundTypeSetter.Invoke(col, CType(ResourceReader.ReadInt32(78636), UnboundColumnType))
        FormatTypeSetter.Invoke(DisplayFormatGetter.Invoke(col), CType(ResourceReader.ReadInt32(78640), FormatType))
        FormatStringSetter.Invoke(DisplayFormatGetter.Invoke(col), StringTable2.GetString(27653))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(col)), CType(ResourceReader.ReadInt32(78644), HorzAlignment))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(col)), CType(ResourceReader.ReadInt32(78648), HorzAlignment))
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(gvInvoice), col)
        ReceiptPrinter2.Invoke(col, ResourceReader.ReadInt32(78652) <> 0)

        col = FieldColumnAdder.Invoke(UnitHolder.Invoke(gvInvoice), StringTable2.GetString(27700))
        ProtectedSelfHolder090.Invoke(col, StringTable2.GetString(13209))
        UnboundTypeSetter.Invoke(col, CType(ResourceReader.ReadInt32(78656), UnboundColumnType))
        FormatTypeSetter.Invoke(DisplayFormatGetter.Invoke(col), CType(ResourceReader.ReadInt32(78660), FormatType))
        FormatStringSetter.Invoke(DisplayFormatGetter.Invoke(col), StringTable2.GetString(27653))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(col)), CType(ResourceReader.ReadInt32(78664), HorzAlignment))
        ' Unlike the two blocks above, the second alignment call goes to the header appearance, so
        ' the header can be aligned differently from the cells.
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(HeaderAppearanceGetter.Invoke(col)), CType(ResourceReader.ReadInt32(78668), HorzAlignment))
        ReceiptPrinter2.Invoke(col, ResourceReader.ReadInt32(78672) <> 0)

        ' This column's add key, 17178, is looked up again after all columns exist to set the
        ' grid's sort order.
        col = FieldColumnAdder.Invoke(UnitHolder.Invoke(gvInvoice), StringTable2.GetString(17178))
        ProtectedSelfHolder090.Invoke(col, StringTable2.GetString(12823))
        UnboundTypeSetter.Invoke(col, CType(ResourceReader.ReadInt32(78676), UnboundColumnType))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(col)), CType(ResourceReader.ReadInt32(78680), HorzAlignment))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(HeaderAppearanceGetter.Invoke(col)), CType(ResourceReader.ReadInt32(78684), HorzAlignment))
        ReceiptPrinter2.Invoke(col, ResourceReader.ReadInt32(78688) <> 0)

        col = FieldColumnAdder.Invoke(UnitHolder.Invoke(gvInvoice), StringTable2.GetString(137844))
        ProtectedSelfHolder090.Invoke(col, StringTable2.GetString(101116))
        UnboundTypeSetter.Invoke(col, CType(ResourceReader.ReadInt32(78692), UnboundColumnType))
        FormatTypeSetter.Invoke(DisplayFormatGetter.Invoke(col), CType(ResourceReader.ReadInt32(78696), FormatType))
        FormatStringSetter.Invoke(DisplayFormatGetter.Invoke(col), StringTable2.GetString(27653))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(col)), CType(ResourceReader.ReadInt32(78700), HorzAlignment))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(HeaderAppearanceGetter.Invoke(col)), CType(ResourceReader.ReadInt32(78704), HorzAlignment))
        ReceiptPrinter2.Invoke(col, ResourceReader.ReadInt32(78708) <> 0)

        ' Settings made through view reach gcInvoice's main view after a cast to GridView, while
        ' the later settings go to gvInvoice directly. Both reach the same object only when
        ' gvInvoice is that main view.
        Dim view As GridView = GridViewDirectCaster.CastToGridView(MainViewGetter.Invoke(gcInvoice))
        ColumnAutoWidthSetter.Invoke(ViewOptionsReader.Invoke(view), ResourceReader.ReadInt32(78712) <> 0)
        GroupPanelShowSetter.Invoke(ProtectedSelfHolder123.Invoke(view), ResourceReader.ReadInt32(78716) <> 0)
        FooterMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(view), ResourceReader.ReadInt32(78720) <> 0)
        ColumnMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(view), ResourceReader.ReadInt32(78724) <> 0)

        ' The column is found by the same key it was added with, so this lookup must stay after
        ' that block and the two keys must match.
        ColumnSortOrderSetter.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(gvInvoice), StringTable2.GetString(17178)), CType(ResourceReader.ReadInt32(78728), ColumnSortOrder))
        AppearanceForeColorSetter.Invoke(HeaderPanelAppearanceReader.Invoke(InstanceHolder092.Invoke(gvInvoice)), BlackColorGetter.Invoke())
        ' The header panel font is set again further down with a stored family, size and style.
        ' That later call runs last and decides the final header font.
        AppearanceFontSetter.Invoke(HeaderPanelAppearanceReader.Invoke(InstanceHolder092.Invoke(gvInvoice)), DefaultFontFactory.Create())
        ' Row, header and footer fonts all use family key 538 and differ only in their stored size
        ' and style. Focused, selected and group rows use the same family through
        ' SharedHolder015.Create, which takes only a size.
        AppearanceFontSetter.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(gvInvoice)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(78732), CType(ResourceReader.ReadInt32(78736), FontStyle)))
        ' Indicator width and row height are taken as plain Int32 values with no bounds check
        ' here.
        IndicatorWidthSetter.Invoke(gvInvoice, ResourceReader.ReadInt32(78740))
        GridViewRowHeightSetter.Invoke(gvInvoice, ResourceReader.ReadInt32(78744))
        AppearanceFontSetter.Invoke(HeaderPanelAppearanceReader.Invoke(InstanceHolder092.Invoke(gvInvoice)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(78748), CType(ResourceReader.ReadInt32(78752), FontStyle)))
        AppearanceFontSetter.Invoke(FooterAppearanceGetter.Invoke(InstanceHolder092.Invoke(gvInvoice)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(78756), CType(ResourceReader.ReadInt32(78760), FontStyle)))
        AppearanceFontSetter.Invoke(FocusedRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(gvInvoice)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(78764)))
        AppearanceFontSetter.Invoke(SelectedRowAppearanceReader.Invoke(InstanceHolder092.Invoke(gvInvoice)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(78768)))
        AppearanceFontSetter.Invoke(GroupRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(gvInvoice)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(78772)))
        RowIndicatorFlagSetter.Invoke(ProtectedSelfHolder123.Invoke(gvInvoice), ResourceReader.ReadInt32(78776) <> 0)
        ' Word wrap is set on the general row appearance, and the row auto-height flag below is
        ' read separately. Whether wrapped text makes rows taller depends on both stored values.
        WordWrapSetter.Invoke(TextOptionsReader.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(gvInvoice))), CType(ResourceReader.ReadInt32(78780), WordWrap))
        VerticalLinesSetter.Invoke(ViewOptionsReader.Invoke(gvInvoice), CType(ResourceReader.ReadInt32(78784), DefaultBoolean))
        HorizontalLinesSetter.Invoke(ViewOptionsReader.Invoke(gvInvoice), CType(ResourceReader.ReadInt32(78788), DefaultBoolean))
        RowAutoHeightSetter.Invoke(ViewOptionsReader.Invoke(gvInvoice), ResourceReader.ReadInt32(78792) <> 0)
        FocusRectStyleSetter.Invoke(gvInvoice, CType(ResourceReader.ReadInt32(78796), DrawFocusRectStyle))
        ' The UseFont flag is set on the even-row appearance only; this method assigns no font to
        ' that appearance itself.
        UseFontSetter.Invoke(AppearanceOptionsReader.Invoke(EvenRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(gvInvoice))), ResourceReader.ReadInt32(78800) <> 0)
        FocusedCellAppearanceSetter.Invoke(SelectionOptionsReader.Invoke(gvInvoice), ResourceReader.ReadInt32(78804) <> 0)
        FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Invoke(gvInvoice), ResourceReader.ReadInt32(78808) <> 0)
        ' The footer flag and the group footer mode are set on the object ProtectedSelfHolder123
        ' returns for gvInvoice, the same object that receives the row indicator flag above.
        GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(gvInvoice), CType(ResourceReader.ReadInt32(78812), GroupFooterShowMode))

    End Sub

End Class
