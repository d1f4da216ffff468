' Sets the display options of two grid views on the supplier form: the main view of grdSupplier
' and GridView2. Each value is read from ResourceReader at a fixed offset and handed to a setter
' delegate. Integer flags become Booleans by comparing them with zero, and other integers are cast
' to DevExpress enums. Every font built here takes StringTable2 entry 538 as its first argument.
Imports Support

Partial Class frmSupplier
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ConfigureSupplierGrid()
        ' The main view of grdSupplier is fetched and cast to a GridView before any option on it
        ' is set.
        Dim supplierView As DevExpress.XtraGrid.Views.Grid.GridView = GridViewDirectCaster.CastToGridView(MainViewGetter.Invoke(grdSupplier))
        DefaultAppearanceFontSetter.Create(SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(139548)))
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = supplierView
        ' Offsets advance by four for each Int32 or Single read, so a new setting needs its own
        ' unused offset.
        ColumnAutoWidthSetter.Invoke(ViewOptionsReader.Invoke(view), ResourceReader.ReadInt32(139552) <> 0)
        GroupPanelShowSetter.Invoke(ProtectedSelfHolder123.Invoke(view), ResourceReader.ReadInt32(139556) <> 0)
        FooterMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(view), ResourceReader.ReadInt32(139560) <> 0)
        ColumnMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(view), ResourceReader.ReadInt32(139564) <> 0)
        ' From here to the end, every setting targets GridView2, not the main view.
        Dim deletedView As DevExpress.XtraGrid.Views.Grid.GridView = GridView2
        IndicatorWidthSetter.Invoke(deletedView, ResourceReader.ReadInt32(139568))
        GridViewRowHeightSetter.Invoke(deletedView, ResourceReader.ReadInt32(139572))
        ' Header and footer fonts take a style from a separate integer, while the focused,
        ' selected and group row fonts below pass only a size.
        AppearanceFontSetter.Invoke(HeaderPanelAppearanceReader.Invoke(InstanceHolder092.Invoke(deletedView)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(139576), CType(ResourceReader.ReadInt32(139580), System.Drawing.FontStyle)))
        AppearanceFontSetter.Invoke(FooterAppearanceGetter.Invoke(InstanceHolder092.Invoke(deletedView)), FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(139584), CType(ResourceReader.ReadInt32(139588), System.Drawing.FontStyle)))
        AppearanceFontSetter.Invoke(FocusedRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(deletedView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(139592)))
        AppearanceFontSetter.Invoke(SelectedRowAppearanceReader.Invoke(InstanceHolder092.Invoke(deletedView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(139596)))
        AppearanceFontSetter.Invoke(GroupRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(deletedView)), SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(139600)))
        RowIndicatorFlagSetter.Invoke(ProtectedSelfHolder123.Invoke(deletedView), ResourceReader.ReadInt32(139604) <> 0)
        ' The stored integer is cast to WordWrap without a range check.
        WordWrapSetter.Invoke(TextOptionsReader.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(deletedView))), CType(ResourceReader.ReadInt32(139608), DevExpress.Utils.WordWrap))
        ' This value, and the next one, must be a defined DefaultBoolean member for the cast to
        ' mean anything.
        VerticalLinesSetter.Invoke(ViewOptionsReader.Invoke(deletedView), CType(ResourceReader.ReadInt32(139612), DevExpress.Utils.DefaultBoolean))
        HorizontalLinesSetter.Invoke(ViewOptionsReader.Invoke(deletedView), CType(ResourceReader.ReadInt32(139616), DevExpress.Utils.DefaultBoolean))
        RowAutoHeightSetter.Invoke(ViewOptionsReader.Invoke(deletedView), ResourceReader.ReadInt32(139620) <> 0)
        FocusRectStyleSetter.Invoke(deletedView, CType(ResourceReader.ReadInt32(139624), DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle))
        ' The font flag is applied only to the even-row appearance.
        UseFontSetter.Invoke(AppearanceOptionsReader.Invoke(EvenRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(deletedView))), ResourceReader.ReadInt32(139628) <> 0)
        FocusedCellAppearanceSetter.Invoke(SelectionOptionsReader.Invoke(deletedView), ResourceReader.ReadInt32(139632) <> 0)
    End Sub
End Class
