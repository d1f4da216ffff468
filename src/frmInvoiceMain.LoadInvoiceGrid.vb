Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmInvoiceMain
    Inherits Form

    ''' <summary>
    ''' Builds a query in DatabaseModule.SqlText from one of three branches chosen by bCheckControl
    ''' and CustomType, and passes it to GridDataSetBinder along with _dataBase and txtDetail. It
    ''' then shows the returned record count in lblRecordCount and applies stored column and view
    ''' settings to txtDetail_DetailGrid and to txtDetail's main view. All of that runs inside a
    ''' Try, and a failure there is reported in a message box. After the Try, the search box is
    ''' reset, the detail grid is refreshed and its group summaries are rebuilt for two fields, even
    ''' after a failed load.
    ''' </summary>
    Private Sub LoadInvoiceGrid(Optional bCheckControl As Boolean = False, Optional CustomType As Long = 0)
        ' SqlText is shared through DatabaseModule, so it is reset here and each branch below
        ' appends to this base. This keeps text from an earlier query out of the new one.
        DatabaseModule.SqlText = StringTable2.GetString(104304)
        Dim colSummary1 As GridColumn
        Dim colSummary2 As GridColumn
        Dim lngRecordCount As Long
        Dim GridViewInfo As GridView
        Dim intIndex As Integer
        Dim objMainView As GridView
        Dim objDetailView As GridView
        Dim objChildView As GridView
        ' When bCheckControl is False, CustomType is ignored and the query always takes the branch
        ' at 467.
        If bCheckControl Then
            If CustomType = ResourceReader.ReadInt32(75008) Then
                ' The txtSearch text goes through SelfHolder042.Execute twelve times, once before
                ' each fixed fragment. All three branches end by appending
                ' RecordStore.Defaults.Current through SelfHolder007.Execute and a closing string.
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(103786) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(28728) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(28785) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(28848) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(37719) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(37770) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(37819) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(37880) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(37933) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(37988) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(28909) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(28968) &
                    SelfHolder042.Execute(Holder045.Invoke(txtSearch)) & StringTable2.GetString(103843) &
                    SelfHolder007.Execute(RecordStore.Defaults.Current) & StringTable2.GetString(103938)
            Else
                ' This branch and the default one share closing string 104120 and differ only in
                ' the opening fragment and the CustomType value.
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(29242) &
                    SlotHolder009.Execute(CustomType) & StringTable2.GetString(104031) &
                    SelfHolder007.Execute(RecordStore.Defaults.Current) & StringTable2.GetString(104120)
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(104209) & SelfHolder007.Execute(RecordStore.Defaults.Current) & StringTable2.GetString(104120)
        End If
        Try
            ' The shared connection is opened only when its state equals the stored value, so a
            ' connection in any other state is used as it is.
            If ConnectionStateReader.Invoke(DatabaseModule.Connection) = ResourceReader.ReadInt32(75156) Then ConnectionOpener.Invoke(DatabaseModule.Connection)
            lngRecordCount = GridDataSetBinder.Invoke(_dataBase, DatabaseModule.SqlText, StringTable2.GetString(35925), txtDetail)
            ' The inner If turns the count into a flag: 1 when it equals the value at 75160, 0
            ' otherwise. For example, if both stored values were 0, a count of 12 gives flag 0,
            ' which matches, so the count is shown. A count of 0 gives flag 1 and shows the fixed
            ' text at 475.
            If If(lngRecordCount = ResourceReader.ReadInt32(75160), 1, 0) = ResourceReader.ReadInt32(75164) Then
                ' The count is formatted through SlotHolder026 with string 35940. It sits between
                ' prefix 29531 and suffix 35949, the same prefix the copies label uses.
                ControlTextSetter.Invoke(lblRecordCount, StringTable2.GetString(29531) & SlotHolder026.Execute(lngRecordCount, StringTable2.GetString(35940)) & StringTable2.GetString(35949))
            Else
                ControlTextSetter.Invoke(lblRecordCount, StringTable2.GetString(35966))
            End If
            ' This runs after the label text is set, so lblInfo is placed from the label's new
            ' width.
            ControlLeftSetter.Invoke(lblInfo, ControlLeftReader.Invoke(lblRecordCount) + ControlWidthReader.Invoke(lblRecordCount) + ResourceReader.ReadInt32(75168))
            objMainView = txtDetail_DetailGrid
            ' Each target column here comes from a stored integer passed to Holder1032, not from a
            ' StringTable2 key.
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75172)), StringTable2.GetString(27322))
            ' CBool turns any nonzero integer into True, the same rule as the "<> 0" tests
            ' elsewhere.
            ReceiptPrinter2.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75176)), CBool(ResourceReader.ReadInt32(75180)))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75184)), StringTable2.GetString(27341))
            ReceiptPrinter2.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75188)), CBool(ResourceReader.ReadInt32(75192)))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75196)), StringTable2.GetString(27379))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75200)), StringTable2.GetString(27431))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75204)), StringTable2.GetString(12823))
            ' The format type and the format string read separate offsets (75208 and 75216) to
            ' pick their column. Both must hold the same integer for one column to get both
            ' settings.
            FormatTypeSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75208))), CType(ResourceReader.ReadInt32(75212), FormatType))
            ' Format string 22572 is shared with the column set at 490, so editing that entry
            ' changes both.
            FormatStringSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75216))), StringTable2.GetString(22572))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75220)), StringTable2.GetString(36003))
            FormatTypeSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75224))), CType(ResourceReader.ReadInt32(75228), FormatType))
            FormatStringSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75232))), StringTable2.GetString(22572))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75236)), StringTable2.GetString(85227))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75240)), StringTable2.GetString(13209))
            FormatTypeSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75244))), CType(ResourceReader.ReadInt32(75248), FormatType))
            FormatStringSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75252))), StringTable2.GetString(36076))
            ' Header and cell alignment each read their own column offset and value, so a header
            ' can line up differently from its cells.
            HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(HeaderAppearanceGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75256)))), CType(ResourceReader.ReadInt32(75260), HorzAlignment))
            HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75264)))), CType(ResourceReader.ReadInt32(75268), HorzAlignment))
            HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(HeaderAppearanceGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75272)))), CType(ResourceReader.ReadInt32(75276), HorzAlignment))
            HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), ResourceReader.ReadInt32(75280)))), CType(ResourceReader.ReadInt32(75284), HorzAlignment))
            ' The start, end and step are all stored values, and every column in the range gets
            ' the one flag read from 75292. For example, a start of 5, an end of 9 and a step of 1
            ' apply it to 5, 6, 7, 8 and 9. The end bound is read from 75300 and the step from
            ' 75296.
            For intIndex = ResourceReader.ReadInt32(75288) To ResourceReader.ReadInt32(75300) Step ResourceReader.ReadInt32(75296)
                ReceiptPrinter2.Invoke(Holder1032.Invoke(UnitHolder.Invoke(objMainView), intIndex), CBool(ResourceReader.ReadInt32(75292)))
            Next
            ' These four options go to txtDetail's main view as cast by GridViewDirectCaster. The
            ' settings after 509 go to txtDetail_DetailGrid.
            GridViewInfo = GridViewDirectCaster.CastToGridView(MainViewGetter.Invoke(txtDetail))
            objDetailView = GridViewInfo
            ColumnAutoWidthSetter.Invoke(ViewOptionsReader.Invoke(objDetailView), CBool(ResourceReader.ReadInt32(75304)))
            GroupPanelShowSetter.Invoke(ProtectedSelfHolder123.Invoke(objDetailView), CBool(ResourceReader.ReadInt32(75308)))
            FooterMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(objDetailView), CBool(ResourceReader.ReadInt32(75312)))
            ColumnMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(objDetailView), CBool(ResourceReader.ReadInt32(75316)))
            objDetailView = SharedGridViewHolder.Grid
            objChildView = txtDetail_DetailGrid
            IndicatorWidthSetter.Invoke(objChildView, ResourceReader.ReadInt32(75320))
            GridViewRowHeightSetter.Invoke(objChildView, ResourceReader.ReadInt32(75324))
            RowIndicatorFlagSetter.Invoke(ProtectedSelfHolder123.Invoke(objChildView), CBool(ResourceReader.ReadInt32(75328)))
            WordWrapSetter.Invoke(TextOptionsReader.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(objChildView))), CType(ResourceReader.ReadInt32(75332), WordWrap))
            VerticalLinesSetter.Invoke(ViewOptionsReader.Invoke(objChildView), CType(ResourceReader.ReadInt32(75336), DefaultBoolean))
            HorizontalLinesSetter.Invoke(ViewOptionsReader.Invoke(objChildView), CType(ResourceReader.ReadInt32(75340), DefaultBoolean))
            RowAutoHeightSetter.Invoke(ViewOptionsReader.Invoke(objChildView), CBool(ResourceReader.ReadInt32(75344)))
            FocusRectStyleSetter.Invoke(objChildView, CType(ResourceReader.ReadInt32(75348), DrawFocusRectStyle))
            UseFontSetter.Invoke(AppearanceOptionsReader.Invoke(EvenRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(objChildView))), CBool(ResourceReader.ReadInt32(75352)))
            FocusedCellAppearanceSetter.Invoke(SelectionOptionsReader.Invoke(objChildView), CBool(ResourceReader.ReadInt32(75356)))
            FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Invoke(objChildView), CBool(ResourceReader.ReadInt32(75360)))
            GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(objChildView), CType(ResourceReader.ReadInt32(75364), GroupFooterShowMode))
            objChildView = SharedGridViewHolder.Grid
            objMainView = SharedGridViewHolder.Grid
        Catch objErr As Exception
            ' The message text comes from the exception. Execution then continues past the Try.
            MsgBox(ExceptionMessageReader.Invoke(objErr), CType(ResourceReader.ReadInt32(75368), MsgBoxStyle), NothingHolder.Payload)
        End Try
        ' These steps sit outside the Try, so they run after a failed load as well as a successful
        ' one.
        SlotHolder075.Invoke(txtSearch, "")
        Holder043.Invoke(txtSearch)
        GridRefresher.Invoke(txtDetail_DetailGrid)
        ' Clearing the group summaries first stops each call from stacking another copy of the two
        ' group items added below.
        ListClearer.Invoke(GroupSummaryGetter.Invoke(txtDetail_DetailGrid))
        ' Footer visibility and group footer mode were also set at 520 and 521 from other offsets.
        ' Because these lines run later, their values are the ones that remain.
        FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Invoke(txtDetail_DetailGrid), CBool(ResourceReader.ReadInt32(75372)))
        GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(txtDetail_DetailGrid), CType(ResourceReader.ReadInt32(75376), GroupFooterShowMode))
        colSummary1 = GridColumnFactory.Invoke()
        ' Field key 27584 also names the group summary added at 537, so the column summary and the
        ' group summary cover the same field.
        colSummary1 = CypressHolder.Invoke(UnitHolder.Invoke(txtDetail_DetailGrid), StringTable2.GetString(27584))
        ' The column summary type and the group summary type read separate offsets (75380 and
        ' 75384), so the footer total and the group totals can use different aggregates.
        SummaryTypeSetter.Invoke(ColumnSummaryItemGetter.Invoke(colSummary1), CType(ResourceReader.ReadInt32(75380), SummaryItemType))
        SummaryDisplayFormatSetter.Invoke(ColumnSummaryItemGetter.Invoke(colSummary1), StringTable2.GetString(31518))
        GroupSummaryItemCreator.Invoke(GroupSummaryGetter.Invoke(txtDetail_DetailGrid), CType(ResourceReader.ReadInt32(75384), SummaryItemType), StringTable2.GetString(27584))
        colSummary2 = GridColumnFactory.Invoke()
        ' This repeats the pattern for field 55459, using display format 31559 and group summary
        ' type 75392.
        colSummary2 = CypressHolder.Invoke(UnitHolder.Invoke(txtDetail_DetailGrid), StringTable2.GetString(55459))
        SummaryTypeSetter.Invoke(ColumnSummaryItemGetter.Invoke(colSummary2), CType(ResourceReader.ReadInt32(75388), SummaryItemType))
        SummaryDisplayFormatSetter.Invoke(ColumnSummaryItemGetter.Invoke(colSummary2), StringTable2.GetString(31559))
        GroupSummaryItemCreator.Invoke(GroupSummaryGetter.Invoke(txtDetail_DetailGrid), CType(ResourceReader.ReadInt32(75392), SummaryItemType), StringTable2.GetString(55459))
    End Sub
End Class
