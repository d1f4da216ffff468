' Applies fonts, sizes and display options to the employee grid. Every setting value is read from
' ResourceReader at a fixed offset, and every font call uses the family name from StringTable2
' entry 538. The first block works on grdEmployee's main view, cast to GridView, and the second
' works on gvEmployee.
Imports Support

Partial Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Boolean options are Int32 reads where any nonzero value means True, and enum options cast
    ''' the raw Int32 straight to the DevExpress enum type.
    ''' </summary>
    Private Sub ConfigureGridLayout()
        ' The view is fetched through MainViewGetter and then cast, so the options below apply to
        ' whatever main view grdEmployee holds when this runs.
        Dim mainView As DevExpress.XtraGrid.Views.Grid.GridView = GridViewDirectCaster.CastToGridView(MainViewGetter.Invoke(Me.grdEmployee))
        ' Sets a default appearance font from the family name and a Single size with no style
        ' argument, unlike the FontFactory calls further down.
        DefaultAppearanceFontSetter.Create(SharedHolder015.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(41856)))
        Dim target As DevExpress.XtraGrid.Views.Grid.GridView = mainView
        ' Column auto-width, group panel visibility and both menu flags are set on this main view
        ' only, not on gvEmployee.
        ColumnAutoWidthSetter.Invoke(ViewOptionsReader.Invoke(target), ResourceReader.ReadInt32(41860) <> 0)
        GroupPanelShowSetter.Invoke(ProtectedSelfHolder123.Invoke(target), ResourceReader.ReadInt32(41864) <> 0)
        FooterMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(target), ResourceReader.ReadInt32(41868) <> 0)
        ColumnMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(target), ResourceReader.ReadInt32(41872) <> 0)
        target = SharedGridViewHolder.Grid
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = Me.gvEmployee
        ' The row, header panel and footer fonts each read a size and then a FontStyle from the
        ' next offset, for example 41876 for the row size and 41880 for the row style.
        AppearanceFontSetter.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(view)), FontFactory.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(41876), CType(ResourceReader.ReadInt32(41880), FontStyle)))
        IndicatorWidthSetter.Invoke(view, ResourceReader.ReadInt32(41884))
        GridViewRowHeightSetter.Invoke(view, ResourceReader.ReadInt32(41888))
        AppearanceFontSetter.Invoke(HeaderPanelAppearanceReader.Invoke(InstanceHolder092.Invoke(view)), FontFactory.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(41892), CType(ResourceReader.ReadInt32(41896), FontStyle)))
        AppearanceFontSetter.Invoke(FooterAppearanceGetter.Invoke(InstanceHolder092.Invoke(view)), FontFactory.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(41900), CType(ResourceReader.ReadInt32(41904), FontStyle)))
        ' Focused, selected and group row fonts take only a size, read from 41908, 41912 and
        ' 41916.
        AppearanceFontSetter.Invoke(FocusedRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(view)), SharedHolder015.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(41908)))
        AppearanceFontSetter.Invoke(SelectedRowAppearanceReader.Invoke(InstanceHolder092.Invoke(view)), SharedHolder015.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(41912)))
        AppearanceFontSetter.Invoke(GroupRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(view)), SharedHolder015.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(41916)))
        ' Each remaining option reads its own offset, four bytes after the one before, from 41920
        ' through 41956.
        RowIndicatorFlagSetter.Invoke(ProtectedSelfHolder123.Invoke(view), ResourceReader.ReadInt32(41920) <> 0)
        WordWrapSetter.Invoke(TextOptionsReader.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(view))), CType(ResourceReader.ReadInt32(41924), DevExpress.Utils.WordWrap))
        VerticalLinesSetter.Invoke(ViewOptionsReader.Invoke(view), CType(ResourceReader.ReadInt32(41928), DevExpress.Utils.DefaultBoolean))
        HorizontalLinesSetter.Invoke(ViewOptionsReader.Invoke(view), CType(ResourceReader.ReadInt32(41932), DevExpress.Utils.DefaultBoolean))
        RowAutoHeightSetter.Invoke(ViewOptionsReader.Invoke(view), ResourceReader.ReadInt32(41936) <> 0)
        FocusRectStyleSetter.Invoke(view, CType(ResourceReader.ReadInt32(41940), DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle))
        ' This flag is set on the even-row appearance only and does not assign an even-row font.
        UseFontSetter.Invoke(AppearanceOptionsReader.Invoke(EvenRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(view))), ResourceReader.ReadInt32(41944) <> 0)
        FocusedCellAppearanceSetter.Invoke(SelectionOptionsReader.Invoke(view), ResourceReader.ReadInt32(41948) <> 0)
        FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Invoke(view), ResourceReader.ReadInt32(41952) <> 0)
        GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(view), CType(ResourceReader.ReadInt32(41956), DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode))
        view = SharedGridViewHolder.Grid
    End Sub
End Class
