' Builds the columns of the employee grid and then sets layout and appearance options on the
' grid's views, taking every caption, name and setting from stored tables instead of literals.
' Strings come from StringTable2 by index. Each number, enum and flag is read from ResourceReader
' at a fixed offset. The columns are built first on gvEmployee. Then the main view of gcEmployee
' gets its view-wide options, and finally gvEmployee itself gets its fonts, lines, heights and
' footer settings.
Option Strict On
#Region "Imports"
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Menu
Imports DevExpress.Data.Filtering
Imports Support
#End Region

Partial Public Class frmEmployee
    Inherits XtraForm

    ''' <summary>
    ''' The column blocks share one pattern, with offsets rising by 4 for each Int32 read. The first
    ''' column reads its unbound type at 41960 and its flag at 41964, so the second column starts at
    ''' 41968. Inserting or reordering a block therefore shifts every later offset.
    ''' </summary>
    Private Sub ConfigureGridColumns()
        Dim column As GridColumn = GridColumnFactory.Invoke()
        ' This runs on the same object that each later FieldColumnAdder call receives, and it runs
        ' before any of those calls.
        ListClearer.Invoke(UnitHolder.Invoke(Me.gvEmployee))

        ' Unlike the later blocks, this column has no ColumnFieldNameSetter call. The same
        ' StringTable2 entry, 11660, goes to both the adder and ProtectedSelfHolder090.
        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(Me.gvEmployee), StringTable2.GetString(11660))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(11660))
        ' The stored Int32 is cast straight to DevExpress.Data.UnboundColumnType, so the stored
        ' number has to match a member of that enum.
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(41960), DevExpress.Data.UnboundColumnType))
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(Me.gvEmployee), column)
        ' A stored Int32 becomes a Boolean by comparing it with zero: 0 gives False and any other
        ' value gives True. The same rule holds for every flag in this method.
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(41964) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(Me.gvEmployee), StringTable2.GetString(77712))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(77712))
        ' From this column on, ProtectedSelfHolder090 gets a different string index than the one
        ' used as the field name. For example, 77712 is the field name and 43537 is the second
        ' argument.
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(43537))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(41968), DevExpress.Data.UnboundColumnType))
        ' ColumnIndexFinder takes the view's column holder and the new column, and each block
        ' calls it once before its final flag.
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(Me.gvEmployee), column)
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(41972) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(Me.gvEmployee), StringTable2.GetString(11681))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(11681))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(75849))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(41976), DevExpress.Data.UnboundColumnType))
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(Me.gvEmployee), column)
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(41980) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(Me.gvEmployee), StringTable2.GetString(77570))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(77570))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(75912))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(41984), DevExpress.Data.UnboundColumnType))
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(Me.gvEmployee), column)
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(41988) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(Me.gvEmployee), StringTable2.GetString(77595))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(77595))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(77733))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(41992), DevExpress.Data.UnboundColumnType))
        ' Only this column and the next one set horizontal alignment, once through CellAppearanceGetter and
        ' once through HeaderAppearanceGetter. The other columns keep their default alignment.
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(column)), CType(ResourceReader.ReadInt32(41996), HorzAlignment))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(HeaderAppearanceGetter.Invoke(column)), CType(ResourceReader.ReadInt32(42000), HorzAlignment))
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(Me.gvEmployee), column)
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(42004) <> 0)

        column = FieldColumnAdder.Invoke(UnitHolder.Invoke(Me.gvEmployee), StringTable2.GetString(77608))
        ColumnFieldNameSetter.Invoke(column, StringTable2.GetString(77608))
        ProtectedSelfHolder090.Invoke(column, StringTable2.GetString(77619))
        UnboundTypeSetter.Invoke(column, CType(ResourceReader.ReadInt32(42008), DevExpress.Data.UnboundColumnType))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(column)), CType(ResourceReader.ReadInt32(42012), HorzAlignment))
        HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(HeaderAppearanceGetter.Invoke(column)), CType(ResourceReader.ReadInt32(42016), HorzAlignment))
        ColumnIndexFinder.Invoke(UnitHolder.Invoke(Me.gvEmployee), column)
        ReceiptPrinter2.Invoke(column, ResourceReader.ReadInt32(42020) <> 0)

        ' Options from here to the next blank line go to the main view of gcEmployee, cast to
        ' GridView, rather than to gvEmployee by name.
        Dim mainView As GridView = GridViewDirectCaster.CastToGridView(MainViewGetter.Invoke(Me.gcEmployee))
        ' Single values are read with ReadSingle, and the next Int32 read starts at 42028, four
        ' bytes later.
        DefaultAppearanceFontSetter.Create(SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(42024)))
        Dim view As GridView = mainView
        ' The view's option objects are fetched again through their readers for each setter,
        ' rather than being held in a local.
        ColumnAutoWidthSetter.Invoke(ViewOptionsReader.Invoke(view), ResourceReader.ReadInt32(42028) <> 0)
        GroupPanelShowSetter.Invoke(ProtectedSelfHolder123.Invoke(view), ResourceReader.ReadInt32(42032) <> 0)
        FooterMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(view), ResourceReader.ReadInt32(42036) <> 0)
        ColumnMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(view), ResourceReader.ReadInt32(42040) <> 0)
        view = SharedGridViewHolder.Grid

        Dim gridView As GridView = Me.gvEmployee
        ' Every font in this method is built from StringTable2 entry 538. Only the size and, where
        ' given, the FontStyle differ from one call to the next.
        AppearanceFontSetter.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(gridView)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(42044), CType(ResourceReader.ReadInt32(42048), FontStyle)))
        IndicatorWidthSetter.Invoke(gridView, ResourceReader.ReadInt32(42052))
        GridViewRowHeightSetter.Invoke(gridView, ResourceReader.ReadInt32(42056))
        AppearanceFontSetter.Invoke(HeaderPanelAppearanceReader.Invoke(InstanceHolder092.Invoke(gridView)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(42060), CType(ResourceReader.ReadInt32(42064), FontStyle)))
        AppearanceFontSetter.Invoke(FooterAppearanceGetter.Invoke(InstanceHolder092.Invoke(gridView)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(42068), CType(ResourceReader.ReadInt32(42072), FontStyle)))
        ' The focused, selected and group row fonts use SharedHolder015.Create with a size only
        ' and no FontStyle argument, unlike the row, header and footer fonts above.
        AppearanceFontSetter.Invoke(FocusedRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(gridView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(42076)))
        AppearanceFontSetter.Invoke(SelectedRowAppearanceReader.Invoke(InstanceHolder092.Invoke(gridView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(42080)))
        AppearanceFontSetter.Invoke(GroupRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(gridView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(42084)))
        RowIndicatorFlagSetter.Invoke(ProtectedSelfHolder123.Invoke(gridView), ResourceReader.ReadInt32(42088) <> 0)
        ' Word wrap is set on the same row appearance whose font was set above, reached again
        ' through RowAppearanceGetter.
        WordWrapSetter.Invoke(TextOptionsReader.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(gridView))), CType(ResourceReader.ReadInt32(42092), WordWrap))
        ' Vertical and horizontal lines are DefaultBoolean values, so each stored Int32 must match
        ' a member of that enum rather than being compared with zero.
        VerticalLinesSetter.Invoke(ViewOptionsReader.Invoke(gridView), CType(ResourceReader.ReadInt32(42096), DefaultBoolean))
        HorizontalLinesSetter.Invoke(ViewOptionsReader.Invoke(gridView), CType(ResourceReader.ReadInt32(42100), DefaultBoolean))
        RowAutoHeightSetter.Invoke(ViewOptionsReader.Invoke(gridView), ResourceReader.ReadInt32(42104) <> 0)
        FocusRectStyleSetter.Invoke(gridView, CType(ResourceReader.ReadInt32(42108), DrawFocusRectStyle))
        ' This flag is set on the options of the even-row appearance only; no odd-row appearance
        ' is set in this method.
        UseFontSetter.Invoke(AppearanceOptionsReader.Invoke(EvenRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(gridView))), ResourceReader.ReadInt32(42112) <> 0)
        FocusedCellAppearanceSetter.Invoke(SelectionOptionsReader.Invoke(gridView), ResourceReader.ReadInt32(42116) <> 0)
        FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Invoke(gridView), ResourceReader.ReadInt32(42120) <> 0)
        ' The group footer mode is cast to GroupFooterShowMode. It is set after the footer
        ' visibility flag, and both go through ProtectedSelfHolder123.
        GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(gridView), CType(ResourceReader.ReadInt32(42124), GroupFooterShowMode))
        gridView = SharedGridViewHolder.Grid
    End Sub

End Class
