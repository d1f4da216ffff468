Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

#Region "GridManipulation"
    ''' <summary>
    ''' Rebuilds the quotation grid's six columns, then applies view settings, first to the main
    ''' view of grdCustomerList and then to grdCustDetQuotationView. Each column block reuses
    ''' cut_objCol for the column just returned by FieldColumnAdder. No setting value is written in
    ''' the code: every number, flag, enum and font size comes from ResourceReader at a fixed
    ''' offset. Changing how the grid looks therefore means changing the table entry at that offset,
    ''' not this method.
    ''' </summary>
    Private Sub InitializeGridView()
        Dim cut_objCol As GridColumn = Support.GridColumnFactory.Invoke()
        ' ListClearer runs on the view's column collection before any column is added. Every
        ' FieldColumnAdder call below reaches that collection through the same UnitHolder call on
        ' grdCustDetQuotationView.
        Support.ListClearer.Invoke(Support.UnitHolder.Invoke(grdCustDetQuotationView))

        '1
        cut_objCol = Support.FieldColumnAdder.Invoke(Support.UnitHolder.Invoke(grdCustDetQuotationView), Support.StringTable2.GetString(14184))
        ' Block 1 is the only one that passes ProtectedSelfHolder090 the same entry, 14184, that
        ' created the column; blocks 2 to 6 each pass a different entry here.
        Support.ProtectedSelfHolder090.Invoke(cut_objCol, Support.StringTable2.GetString(14184))
        ' The stored integer is cast with CType, which does not check that the value is a defined
        ' member of UnboundColumnType. Table offsets rise by 4 from 37144 to 37296, one 4-byte
        ' Int32 or Single per setting, so each new setting needs its own unused offset.
        Support.UnboundTypeSetter.Invoke(cut_objCol, CType(Support.ResourceReader.ReadInt32(37144), DevExpress.Data.UnboundColumnType))
        ' Only block 1 passes its column to ColumnIndexFinder, and the value it returns is not
        ' kept.
        Support.ColumnIndexFinder.Invoke(Support.UnitHolder.Invoke(grdCustDetQuotationView), cut_objCol)
        ' Any nonzero table value makes this True. Only zero gives False.
        Support.ReceiptPrinter2.Invoke(cut_objCol, Support.ResourceReader.ReadInt32(37148) <> 0)

        '2
        cut_objCol = Support.FieldColumnAdder.Invoke(Support.UnitHolder.Invoke(grdCustDetQuotationView), Support.StringTable2.GetString(27341))
        ' The column is created from entry 27341 but given entry 27360 here, so changing one entry
        ' does not change the other.
        Support.ProtectedSelfHolder090.Invoke(cut_objCol, Support.StringTable2.GetString(27360))
        ' Blocks 1 to 5 each read two adjacent values, first the unbound type and then the flag.
        ' Block n of these five starts at 37144 plus 8 times (n minus 1), so block 2 takes 37152
        ' and 37156.
        Support.UnboundTypeSetter.Invoke(cut_objCol, CType(Support.ResourceReader.ReadInt32(37152), DevExpress.Data.UnboundColumnType))
        Support.ReceiptPrinter2.Invoke(cut_objCol, Support.ResourceReader.ReadInt32(37156) <> 0)

        '3
        cut_objCol = Support.FieldColumnAdder.Invoke(Support.UnitHolder.Invoke(grdCustDetQuotationView), Support.StringTable2.GetString(14163))
        ' Blocks 3 to 5 pass ColumnFieldNameSetter the same string that created the column. Blocks 1, 2
        ' and 6 make no such call.
        Support.ColumnFieldNameSetter.Invoke(cut_objCol, Support.StringTable2.GetString(14163))
        Support.ProtectedSelfHolder090.Invoke(cut_objCol, Support.StringTable2.GetString(43786))
        Support.UnboundTypeSetter.Invoke(cut_objCol, CType(Support.ResourceReader.ReadInt32(37160), DevExpress.Data.UnboundColumnType))
        Support.ReceiptPrinter2.Invoke(cut_objCol, Support.ResourceReader.ReadInt32(37164) <> 0)

        '4
        cut_objCol = Support.FieldColumnAdder.Invoke(Support.UnitHolder.Invoke(grdCustDetQuotationView), Support.StringTable2.GetString(32563))
        Support.ColumnFieldNameSetter.Invoke(cut_objCol, Support.StringTable2.GetString(32563))
        Support.ProtectedSelfHolder090.Invoke(cut_objCol, Support.StringTable2.GetString(32590))
        Support.UnboundTypeSetter.Invoke(cut_objCol, CType(Support.ResourceReader.ReadInt32(37168), DevExpress.Data.UnboundColumnType))
        Support.ReceiptPrinter2.Invoke(cut_objCol, Support.ResourceReader.ReadInt32(37172) <> 0)

        '5
        cut_objCol = Support.FieldColumnAdder.Invoke(Support.UnitHolder.Invoke(grdCustDetQuotationView), Support.StringTable2.GetString(27406))
        Support.ColumnFieldNameSetter.Invoke(cut_objCol, Support.StringTable2.GetString(27406))
        Support.ProtectedSelfHolder090.Invoke(cut_objCol, Support.StringTable2.GetString(27431))
        Support.UnboundTypeSetter.Invoke(cut_objCol, CType(Support.ResourceReader.ReadInt32(37176), DevExpress.Data.UnboundColumnType))
        Support.ReceiptPrinter2.Invoke(cut_objCol, Support.ResourceReader.ReadInt32(37180) <> 0)

        '6
        cut_objCol = Support.FieldColumnAdder.Invoke(Support.UnitHolder.Invoke(grdCustDetQuotationView), Support.StringTable2.GetString(68370))
        ' ctrlgrouppanel is declared inside block 6 but is not assigned until after it. It then
        ' holds the main view of grdCustomerList, a different grid from the one these columns
        ' belong to.
        Dim ctrlgrouppanel As GridView
        Support.ProtectedSelfHolder090.Invoke(cut_objCol, Support.StringTable2.GetString(13209))
        Support.UnboundTypeSetter.Invoke(cut_objCol, CType(Support.ResourceReader.ReadInt32(37184), DevExpress.Data.UnboundColumnType))
        ' Block 6 is the only column given a display format: the FormatType from 37188 and the
        ' format string from entry 27601, each set through its own DisplayFormatGetter call on the
        ' same column.
        Support.FormatTypeSetter.Invoke(Support.DisplayFormatGetter.Invoke(cut_objCol), CType(Support.ResourceReader.ReadInt32(37188), FormatType))
        Support.FormatStringSetter.Invoke(Support.DisplayFormatGetter.Invoke(cut_objCol), Support.StringTable2.GetString(27601))
        ' Cell and header alignment come from separate offsets, 37192 and 37196, so this column's
        ' values and its caption can be aligned differently.
        Support.HorizontalAlignmentSetter.Invoke(Support.TextOptionsReader.Invoke(Support.CellAppearanceGetter.Invoke(cut_objCol)), CType(Support.ResourceReader.ReadInt32(37192), HorzAlignment))
        Support.HorizontalAlignmentSetter.Invoke(Support.TextOptionsReader.Invoke(Support.HeaderAppearanceGetter.Invoke(cut_objCol)), CType(Support.ResourceReader.ReadInt32(37196), HorzAlignment))
        ' Block 6 reads five values, 37184 to 37200, against two for each earlier block, so its
        ' flag sits 16 bytes past its unbound type instead of 4.
        Support.ReceiptPrinter2.Invoke(cut_objCol, Support.ResourceReader.ReadInt32(37200) <> 0)

        ' ctrlgrouppanel
        ctrlgrouppanel = Support.GridViewDirectCaster.CastToGridView(Support.MainViewGetter.Invoke(grdCustomerList))
        Support.DefaultAppearanceFontSetter.Create(Support.SharedHolder015.Create(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(37204)))
        ' This flag and the three after it act on ctrlgrouppanel, not on the quotation view, and
        ' each comes from its own offset between 37208 and 37220.
        Support.ColumnAutoWidthSetter.Invoke(Support.ViewOptionsReader.Invoke(ctrlgrouppanel), Support.ResourceReader.ReadInt32(37208) <> 0)
        ' ProtectedSelfHolder123 is applied to both views: here to the customer list view, and
        ' below to the quotation view for the row indicator, footer and group footer settings.
        Support.GroupPanelShowSetter.Invoke(Support.ProtectedSelfHolder123.Invoke(ctrlgrouppanel), Support.ResourceReader.ReadInt32(37212) <> 0)
        Support.FooterMenuFlagSetter.Invoke(Support.MenuOptionsReader.Invoke(ctrlgrouppanel), Support.ResourceReader.ReadInt32(37216) <> 0)
        Support.ColumnMenuFlagSetter.Invoke(Support.MenuOptionsReader.Invoke(ctrlgrouppanel), Support.ResourceReader.ReadInt32(37220) <> 0)

        ' grdCustDetQuotationView
        Support.IndicatorWidthSetter.Invoke(grdCustDetQuotationView, Support.ResourceReader.ReadInt32(37224))
        Support.GridViewRowHeightSetter.Invoke(grdCustDetQuotationView, Support.ResourceReader.ReadInt32(37228))
        ' FontStyle is a flags enum, so the stored integer can combine styles. For example, 3
        ' gives Bold plus Italic (1 + 2).
        Support.AppearanceFontSetter.Invoke(Support.HeaderPanelAppearanceReader.Invoke(Support.InstanceHolder092.Invoke(grdCustDetQuotationView)), Support.FontFactory.Create(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(37232), CType(Support.ResourceReader.ReadInt32(37236), FontStyle)))
        ' The header panel and footer fonts each take a size and a style from adjacent offsets,
        ' 37232/37236 and 37240/37244, through FontFactory. The focused, selected and group row
        ' fonts below take only a size, through SharedHolder015.
        Support.AppearanceFontSetter.Invoke(Support.FooterAppearanceGetter.Invoke(Support.InstanceHolder092.Invoke(grdCustDetQuotationView)), Support.FontFactory.Create(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(37240), CType(Support.ResourceReader.ReadInt32(37244), FontStyle)))
        ' All six fonts built in this method, including the customer list font, use family entry
        ' 538, so changing that entry changes all of them at once.
        Support.AppearanceFontSetter.Invoke(Support.FocusedRowAppearanceGetter.Invoke(Support.InstanceHolder092.Invoke(grdCustDetQuotationView)), Support.SharedHolder015.Create(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(37248)))
        Support.AppearanceFontSetter.Invoke(Support.SelectedRowAppearanceReader.Invoke(Support.InstanceHolder092.Invoke(grdCustDetQuotationView)), Support.SharedHolder015.Create(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(37252)))
        Support.AppearanceFontSetter.Invoke(Support.GroupRowAppearanceGetter.Invoke(Support.InstanceHolder092.Invoke(grdCustDetQuotationView)), Support.SharedHolder015.Create(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(37256)))
        Support.RowIndicatorFlagSetter.Invoke(Support.ProtectedSelfHolder123.Invoke(grdCustDetQuotationView), Support.ResourceReader.ReadInt32(37260) <> 0)
        ' WordWrap, like the DefaultBoolean line settings below, is cast from the stored integer
        ' rather than compared with zero.
        Support.WordWrapSetter.Invoke(Support.TextOptionsReader.Invoke(Support.RowAppearanceGetter.Invoke(Support.InstanceHolder092.Invoke(grdCustDetQuotationView))), CType(Support.ResourceReader.ReadInt32(37264), WordWrap))
        ' DefaultBoolean has a third state, Default, which leaves the choice to the grid. The
        ' plain Boolean flags elsewhere can only be True or False.
        Support.VerticalLinesSetter.Invoke(Support.ViewOptionsReader.Invoke(grdCustDetQuotationView), CType(Support.ResourceReader.ReadInt32(37268), DefaultBoolean))
        Support.HorizontalLinesSetter.Invoke(Support.ViewOptionsReader.Invoke(grdCustDetQuotationView), CType(Support.ResourceReader.ReadInt32(37272), DefaultBoolean))
        Support.RowAutoHeightSetter.Invoke(Support.ViewOptionsReader.Invoke(grdCustDetQuotationView), Support.ResourceReader.ReadInt32(37276) <> 0)
        Support.FocusRectStyleSetter.Invoke(grdCustDetQuotationView, CType(Support.ResourceReader.ReadInt32(37280), DrawFocusRectStyle))
        ' Only the UseFont flag of the even-row appearance is set here; this method assigns no
        ' font to that appearance.
        Support.UseFontSetter.Invoke(Support.AppearanceOptionsReader.Invoke(Support.EvenRowAppearanceGetter.Invoke(Support.InstanceHolder092.Invoke(grdCustDetQuotationView))), Support.ResourceReader.ReadInt32(37284) <> 0)
        Support.FocusedCellAppearanceSetter.Invoke(Support.SelectionOptionsReader.Invoke(grdCustDetQuotationView), Support.ResourceReader.ReadInt32(37288) <> 0)
        Support.FooterVisibilitySetter.Invoke(Support.ProtectedSelfHolder123.Invoke(grdCustDetQuotationView), Support.ResourceReader.ReadInt32(37292) <> 0)
        ' This is the last value read. The method uses all 39 offsets from 37144 to 37296 with no
        ' gap, since (37296 - 37144) / 4 + 1 = 39.
        Support.GroupFooterModeSetter.Invoke(Support.ProtectedSelfHolder123.Invoke(grdCustDetQuotationView), CType(Support.ResourceReader.ReadInt32(37296), GroupFooterShowMode))
    End Sub
#End Region

End Class
