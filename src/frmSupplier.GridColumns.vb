' Builds eleven columns on BodyMasterView1 and then sets display options, taking every string from
' StringTable2 by index and every number, flag and enum value from ResourceReader at a fixed
' offset. Each column block gets a GridColumn back from FieldColumnAdder and passes it through the
' setters in the same order. Four blocks choose their last flag by comparing AppFlags.ModeFlag
' with a stored integer. After the columns, the method sets options on BodyGridControl's main view
' and then fonts, sizes, lines and footer settings on BodyMasterView1. Reads run from offset
' 140044 to 140264, advancing by 4 per read with no gaps, whether the read is Int32 or Single.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmSupplier
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub InitializeGridColumns()
        Dim column As GridColumn = GridColumnFactory.Invoke()
        ' The same UnitHolder result of BodyMasterView1 is passed here and to every
        ' FieldColumnAdder call below, so this call runs before any column is added to it.
        ListClearer.Invoke(UnitHolder.Invoke(BodyMasterView1))

        ' This first column gets the same string for both calls and skips ColumnFieldNameSetter; every
        ' later block passes ColumnFieldNameSetter that same string and gives ProtectedSelfHolder090 a
        ' separate one.
        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(BodyMasterView1), StringTable2.GetString(232376))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(232376))
        ' CType to an enum does not check range, so the stored Int32 must match a
        ' DevExpress.Data.UnboundColumnType member or the column gets an undefined value.
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(140044), DevExpress.Data.UnboundColumnType))
        ' Only the first column goes through ColumnIndexFinder, and its return value is not kept.
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(BodyMasterView1), column)
        ' Stored flags become Boolean through "<> 0": only 0 gives False, and any other value,
        ' negative included, gives True.
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140048) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(BodyMasterView1), StringTable2.GetString(232355))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(232355))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(271471))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(140052), DevExpress.Data.UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140056) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(BodyMasterView1), StringTable2.GetString(232397))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(232397))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(32590))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(140060), DevExpress.Data.UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140064) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(BodyMasterView1), StringTable2.GetString(232424))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(232424))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(271514))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(140068), DevExpress.Data.UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140072) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(BodyMasterView1), StringTable2.GetString(174947))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(174947))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(12258))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(140076), DevExpress.Data.UnboundColumnType))
        Dim mainView, view, masterView As GridView
        ' The mode flag becomes 1 or 0 and is compared with a stored integer. For example, with
        ' ModeFlag True, matches is True only if offset 140080 holds 1; the flag then comes from
        ' 140084, and otherwise from 140088. A stored value other than 0 or 1 never matches, so
        ' the Else read is used in both modes.
        Dim matches As Boolean = If(AppFlags.ModeFlag, 1, 0) = ResourceReader.ReadInt32(140080)
        If matches Then
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140084) <> 0)
        Else
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140088) <> 0)
        End If

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(BodyMasterView1), StringTable2.GetString(53461))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(53461))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(67197))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(140092), DevExpress.Data.UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140096) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(BodyMasterView1), StringTable2.GetString(53476))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(53476))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(68393))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(140100), DevExpress.Data.UnboundColumnType))
        ' Same mode test as the fifth column, with its own offsets: 140104 for the comparison and
        ' 140108 or 140112 for the flag.
        matches = If(AppFlags.ModeFlag, 1, 0) = ResourceReader.ReadInt32(140104)
        If matches Then
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140108) <> 0)
        Else
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140112) <> 0)
        End If

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(BodyMasterView1), StringTable2.GetString(53512))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(53512))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(44533))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(140116), DevExpress.Data.UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140120) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(BodyMasterView1), StringTable2.GetString(68412))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(68412))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(44430))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(140124), DevExpress.Data.UnboundColumnType))
        ' Mode test for the ninth column. Offsets 140128, 140132 and 140136 continue the sequence,
        ' so the offsets of later blocks stay unchanged.
        matches = If(AppFlags.ModeFlag, 1, 0) = ResourceReader.ReadInt32(140128)
        If matches Then
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140132) <> 0)
        Else
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140136) <> 0)
        End If

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(BodyMasterView1), StringTable2.GetString(53590))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(53590))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(44375))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(140140), DevExpress.Data.UnboundColumnType))
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140144) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(BodyMasterView1), StringTable2.GetString(53628))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(53628))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(44755))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(140148), DevExpress.Data.UnboundColumnType))
        ' Last mode-dependent column. It is also the last column, and the reads from 140164 on
        ' belong to view settings.
        matches = If(AppFlags.ModeFlag, 1, 0) = ResourceReader.ReadInt32(140152)
        If matches Then
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140156) <> 0)
        Else
            ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(140160) <> 0)
        End If

        ' These settings go to whatever GridView BodyGridControl reports as its main view, which
        ' the code does not tie to BodyMasterView1.
        mainView = GridViewDirectCaster.CastToGridView(MainViewGetter.Invoke(BodyGridControl))
        ' StringTable2 entry 538 is the font family for every font created in this method, so
        ' changing that one entry changes all of them.
        DefaultAppearanceFontSetter.Create(SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(140164)))
        view = mainView
        ' ColumnAutoWidthSetter, GroupPanelShowSetter and the two menu setters each read their own
        ' Boolean offset, 140168 through 140180.
        ColumnAutoWidthSetter.Invoke(ViewOptionsReader.Invoke(view), ResourceReader.ReadInt32(140168) <> 0)
        GroupPanelShowSetter.Invoke(ProtectedSelfHolder123.Invoke(view), ResourceReader.ReadInt32(140172) <> 0)
        FooterMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(view), ResourceReader.ReadInt32(140176) <> 0)
        ColumnMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(view), ResourceReader.ReadInt32(140180) <> 0)
        view = SharedGridViewHolder.Grid

        masterView = BodyMasterView1
        ' FontStyle is a flags enum, so the stored Int32 may combine styles such as bold and
        ' italic. Row, header panel and footer fonts carry a style read from the stored data,
        ' while the focused-row, selected-row and group-row fonts below are built from only a
        ' family and a size.
        AppearanceFontSetter.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(masterView)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(140184), CType(ResourceReader.ReadInt32(140188), FontStyle)))
        IndicatorWidthSetter.Invoke(masterView, ResourceReader.ReadInt32(140192))
        ' Indicator width and row height are raw Int32 values used without conversion.
        GridViewRowHeightSetter.Invoke(masterView, ResourceReader.ReadInt32(140196))
        AppearanceFontSetter.Invoke(HeaderPanelAppearanceReader.Invoke(InstanceHolder092.Invoke(masterView)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(140200), CType(ResourceReader.ReadInt32(140204), FontStyle)))
        AppearanceFontSetter.Invoke(FooterAppearanceGetter.Invoke(InstanceHolder092.Invoke(masterView)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(140208), CType(ResourceReader.ReadInt32(140212), FontStyle)))
        AppearanceFontSetter.Invoke(FocusedRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(masterView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(140216)))
        AppearanceFontSetter.Invoke(SelectedRowAppearanceReader.Invoke(InstanceHolder092.Invoke(masterView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(140220)))
        AppearanceFontSetter.Invoke(GroupRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(masterView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(140224)))
        RowIndicatorFlagSetter.Invoke(ProtectedSelfHolder123.Invoke(masterView), ResourceReader.ReadInt32(140228) <> 0)
        ' Word wrap is set on the text options of the same row appearance whose font was set
        ' above.
        WordWrapSetter.Invoke(TextOptionsReader.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(masterView))), CType(ResourceReader.ReadInt32(140232), WordWrap))
        ' DefaultBoolean has three states (True, False and Default), so these two settings cast
        ' the stored Int32 instead of testing it against 0.
        VerticalLinesSetter.Invoke(ViewOptionsReader.Invoke(masterView), CType(ResourceReader.ReadInt32(140236), DefaultBoolean))
        HorizontalLinesSetter.Invoke(ViewOptionsReader.Invoke(masterView), CType(ResourceReader.ReadInt32(140240), DefaultBoolean))
        RowAutoHeightSetter.Invoke(ViewOptionsReader.Invoke(masterView), ResourceReader.ReadInt32(140244) <> 0)
        ' The stored Int32 is cast to DrawFocusRectStyle without a range check, as with every
        ' other enum cast here.
        FocusRectStyleSetter.Invoke(masterView, CType(ResourceReader.ReadInt32(140248), DrawFocusRectStyle))
        ' This Boolean goes to the appearance options of the even-row appearance, not to the
        ' appearance itself.
        UseFontSetter.Invoke(AppearanceOptionsReader.Invoke(EvenRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(masterView))), ResourceReader.ReadInt32(140252) <> 0)
        FocusedCellAppearanceSetter.Invoke(SelectionOptionsReader.Invoke(masterView), ResourceReader.ReadInt32(140256) <> 0)
        FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Invoke(masterView), ResourceReader.ReadInt32(140260) <> 0)
        ' Footer visibility is set first, then the group footer mode, which is cast from the
        ' stored Int32 to GroupFooterShowMode.
        GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(masterView), CType(ResourceReader.ReadInt32(140264), GroupFooterShowMode))
        masterView = SharedGridViewHolder.Grid
    End Sub

End Class
