' Builds the customer grid's columns and display settings in one pass. The method first runs a
' clearing step on the collection taken from CustomerView. It then adds eleven columns, each named
' by a StringTable2 entry and set up from values that ResourceReader reads at fixed offsets. Four
' of those columns choose between two stored Booleans according to AppFlags.IsSet. Options are
' then set on the grid's main view, and fonts, sizes, lines and focus styles on CustomerView, with
' every font family taken from the same string entry.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports System.IO
Imports DevExpress.Utils
Imports System.Text
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports Support

Partial Public Class frmCustomer
    Inherits XtraForm

    ''' <summary>
    ''' No caption, type or flag is written as a literal here, so changing one means changing the
    ''' stored entry, not this code. The offsets passed to ResourceReader rise by 4 for each value
    ''' read, from 37300 up to 37520.
    ''' </summary>
    Private Sub InitializeGridColumns()
        Dim column As GridColumn = GridColumnFactory.Invoke()
        ' Runs before the first column is added, so every add call below works on the collection
        ' as this step leaves it.
        ListClearer.Invoke(UnitHolder.Invoke(CustomerView))

        ' The first column differs from the other ten: its next call reuses string entry 14184
        ' rather than a separate entry, no field-name setter is called for it, and
        ' ColumnIndexFinder is called for it alone.
        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(CustomerView), StringTable2.GetString(14184))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(14184))
        ' CType turns the stored integer into an UnboundColumnType without checking it against the
        ' enum's defined members, so the table value is used exactly as stored.
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(37300), UnboundColumnType))
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(CustomerView), column)
        ' Any nonzero stored integer becomes True and zero becomes False; every Boolean argument
        ' in this method is derived this way.
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37304) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(CustomerView), StringTable2.GetString(14163))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(14163))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(43786))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(37308), UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37312) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(CustomerView), StringTable2.GetString(32563))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(32563))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(32590))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(37316), UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37320) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(CustomerView), StringTable2.GetString(27406))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(27406))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(27431))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(37324), UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37328) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(CustomerView), StringTable2.GetString(32635))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(32635))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(12258))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(37332), UnboundColumnType))
        Dim mainView, currentView, targetView As GridView
        ' AppFlags.IsSet is turned into 1 or 0 and compared with the stored integer. With IsSet
        ' True and a stored 1, the column gets the flag at 37340; with IsSet False and a stored 1,
        ' it gets the one at 37344. A stored value other than 0 or 1 never matches, so the Else
        ' branch runs for either flag state.
        Dim flagMatches As Boolean = (If(AppFlags.IsSet, 1, 0) = ResourceReader.ReadInt32(37336))
        If flagMatches Then
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37340) <> 0)
        Else
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37344) <> 0)
        End If

        ' Columns without the AppFlags test, such as this one, take their Boolean straight from a
        ' single stored entry.
        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(CustomerView), StringTable2.GetString(53461))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(53461))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(67197))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(37348), UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37352) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(CustomerView), StringTable2.GetString(53476))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(53476))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(68393))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(37356), UnboundColumnType))
        ' The same selection as above, checked against this column's own stored comparison value.
        ' flagMatches is shared across blocks, so each block must assign it before its If.
        flagMatches = (If(AppFlags.IsSet, 1, 0) = ResourceReader.ReadInt32(37360))
        If flagMatches Then
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37364) <> 0)
        Else
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37368) <> 0)
        End If

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(CustomerView), StringTable2.GetString(53512))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(53512))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(44533))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(37372), UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37376) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(CustomerView), StringTable2.GetString(68412))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(68412))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(44430))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(37380), UnboundColumnType))
        ' Recomputed here too, because the previous column's result must not decide this column's
        ' flag.
        flagMatches = (If(AppFlags.IsSet, 1, 0) = ResourceReader.ReadInt32(37384))
        If flagMatches Then
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37388) <> 0)
        Else
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37392) <> 0)
        End If

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(CustomerView), StringTable2.GetString(53590))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(53590))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(44375))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(37396), UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37400) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(CustomerView), StringTable2.GetString(53628))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(53628))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(44755))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(37404), UnboundColumnType))
        flagMatches = (If(AppFlags.IsSet, 1, 0) = ResourceReader.ReadInt32(37408))
        If flagMatches Then
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37412) <> 0)
        Else
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(37416) <> 0)
        End If

        ' The settings down to the next block go to the main view obtained through CustomerGrid
        ' and cast to GridView; the later block configures CustomerView.
        mainView = GridViewDirectCaster.CastToGridView(MainViewGetter.Invoke(CustomerGrid))
        ' This font is built from the family entry and a stored size only, with no style argument,
        ' unlike the FontFactory calls further down.
        DefaultAppearanceFontSetter.Create(SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(37420)))
        currentView = mainView
        ' Each of these four options is reached through a new reader call on currentView, which at
        ' this point refers to mainView.
        ColumnAutoWidthSetter.Invoke(ViewOptionsReader.Invoke(currentView), ResourceReader.ReadInt32(37424) <> 0)
        GroupPanelShowSetter.Invoke(ProtectedSelfHolder123.Invoke(currentView), ResourceReader.ReadInt32(37428) <> 0)
        FooterMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(currentView), ResourceReader.ReadInt32(37432) <> 0)
        ColumnMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(currentView), ResourceReader.ReadInt32(37436) <> 0)
        currentView = SharedGridViewHolder.Grid

        targetView = CustomerView
        ' The row, header panel and footer fonts take a third stored value cast to FontStyle; the
        ' focused, selected and group row fonts below take only family and size.
        AppearanceFontSetter.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(targetView)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(37440), CType(ResourceReader.ReadInt32(37444), FontStyle)))
        ' Indicator width and row height receive the raw stored integers, with no conversion.
        IndicatorWidthSetter.Invoke(targetView, ResourceReader.ReadInt32(37448))
        GridViewRowHeightSetter.Invoke(targetView, ResourceReader.ReadInt32(37452))
        AppearanceFontSetter.Invoke(HeaderPanelAppearanceReader.Invoke(InstanceHolder092.Invoke(targetView)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(37456), CType(ResourceReader.ReadInt32(37460), FontStyle)))
        AppearanceFontSetter.Invoke(FooterAppearanceGetter.Invoke(InstanceHolder092.Invoke(targetView)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(37464), CType(ResourceReader.ReadInt32(37468), FontStyle)))
        AppearanceFontSetter.Invoke(FocusedRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(targetView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(37472)))
        AppearanceFontSetter.Invoke(SelectedRowAppearanceReader.Invoke(InstanceHolder092.Invoke(targetView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(37476)))
        AppearanceFontSetter.Invoke(GroupRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(targetView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(37480)))
        RowIndicatorFlagSetter.Invoke(ProtectedSelfHolder123.Invoke(targetView), ResourceReader.ReadInt32(37484) <> 0)
        ' WordWrap, DefaultBoolean, DrawFocusRectStyle and GroupFooterShowMode values are cast
        ' from stored integers in the same unchecked way as the unbound column types above.
        WordWrapSetter.Invoke(TextOptionsReader.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(targetView))), CType(ResourceReader.ReadInt32(37488), WordWrap))
        VerticalLinesSetter.Invoke(ViewOptionsReader.Invoke(targetView), CType(ResourceReader.ReadInt32(37492), DefaultBoolean))
        HorizontalLinesSetter.Invoke(ViewOptionsReader.Invoke(targetView), CType(ResourceReader.ReadInt32(37496), DefaultBoolean))
        RowAutoHeightSetter.Invoke(ViewOptionsReader.Invoke(targetView), ResourceReader.ReadInt32(37500) <> 0)
        FocusRectStyleSetter.Invoke(targetView, CType(ResourceReader.ReadInt32(37504), DrawFocusRectStyle))
        ' This Boolean goes to the appearance options of the even-row appearance, not the row
        ' appearance whose font was set earlier.
        UseFontSetter.Invoke(AppearanceOptionsReader.Invoke(EvenRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(targetView))), ResourceReader.ReadInt32(37508) <> 0)
        FocusedCellAppearanceSetter.Invoke(SelectionOptionsReader.Invoke(targetView), ResourceReader.ReadInt32(37512) <> 0)
        ' Footer visibility and group footer mode both go through the same ProtectedSelfHolder123
        ' call on targetView that the row indicator flag used.
        FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Invoke(targetView), ResourceReader.ReadInt32(37516) <> 0)
        GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(targetView), CType(ResourceReader.ReadInt32(37520), GroupFooterShowMode))
        targetView = SharedGridViewHolder.Grid
    End Sub
End Class
