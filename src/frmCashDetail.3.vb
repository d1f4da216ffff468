Imports DevComponents.DotNetBar.Controls
Imports Support

Partial Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Configures dgv in three phases: grid-wide settings, building the fourteen columns and adding
    ''' them in one call, then settings for each column. Every value comes from ResourceReader or
    ''' StringTable2. Offsets advance by 4 after each ReadInt32 or ReadSingle and by 8 after each
    ''' ReadDouble (10528 then 10536), so any read added later needs its own slot.
    ''' </summary>
    Private Sub InitializeDetailGrid()
        Dim grid As DataGridViewX = Me.dgv
        Dim column1, column2 As DataGridViewTextBoxColumn
        Dim column11, column12, column13 As DataGridViewDoubleInputColumn
        Dim column14, column3 As DataGridViewTextBoxColumn
        Dim column4, column5 As DataGridViewDoubleInputColumn
        Dim column6 As DataGridViewTextBoxColumn
        Dim column7 As DataGridViewDoubleInputColumn
        Dim column8 As DataGridViewIntegerInputColumn
        Dim column9 As DataGridViewDoubleInputColumn
        Dim column10 As DataGridViewButtonXColumn

        ' Stored Int32 flags become Booleans through "<> 0", so any nonzero value counts as True.
        LedgerPosting.Run(grid, ResourceReader.ReadInt32(10384) <> 0)
        AllowUserToDeleteRowsSetter.Invoke(grid, ResourceReader.ReadInt32(10388) <> 0)
        AllowUserToResizeRowsSetter.Invoke(grid, ResourceReader.ReadInt32(10392) <> 0)
        CheckHandler.Run(grid, ResourceReader.ReadInt32(10396) <> 0)
        ColumnReorderFlagSetter.Invoke(grid, ResourceReader.ReadInt32(10400) <> 0)
        ' CType from Integer to an Enum does not check the value against the defined members, so
        ' an undefined stored number passes through unchanged.
        GridSelectionModeSetter.Invoke(grid, CType(ResourceReader.ReadInt32(10404), DataGridViewSelectionMode))
        DataGridViewMultiSelectSetter.Invoke(grid, ResourceReader.ReadInt32(10408) <> 0)
        GridFontSetter.Invoke(grid, SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(10412)))
        RowHeightSetter.Invoke(RowTemplateReader.Invoke(grid), ResourceReader.ReadInt32(10416))
        RowMinimumHeightSetter.Invoke(RowTemplateReader.Invoke(grid), ResourceReader.ReadInt32(10420))
        ColumnHeadersHeightSetter.Invoke(grid, ResourceReader.ReadInt32(10424))
        ColumnHeadersHeightSizeModeSetter.Invoke(grid, CType(ResourceReader.ReadInt32(10428), DataGridViewColumnHeadersHeightSizeMode))
        AutoSizeColumnsModeSetter.Invoke(grid, CType(ResourceReader.ReadInt32(10432), DataGridViewAutoSizeColumnsMode))
        ColumnAutoResizer.Invoke(grid)
        Support.SummaryPanel.Run(RowHeadersCellStyleGetter.Invoke(grid), SelectionColorGetter.Create())
        Dim headerStyle As DataGridViewCellStyle = ShiftReports.Run(grid)
        Support.SummaryPanel.Run(headerStyle, HighlightColorGetter.Create())
        ShippingRates.Run(headerStyle, GiftWrapOptions.Create())
        CellStyleFontSetter.Invoke(headerStyle, FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(10436), CType(ResourceReader.ReadInt32(10440), FontStyle)))
        CellStyleBackColorSetter.Invoke(RowsDefaultCellStyleGetter.Invoke(grid), Color.Empty)

        ' Each factory result goes into a variable of a fixed type. TextBoxColumnFactory feeds the text
        ' columns, DoubleInputColumnFactory the double-input columns, IntegerInputColumnFactory the integer column and
        ' ToolbarState the button column.
        column1 = TextBoxColumnFactory.Create()
        column2 = TextBoxColumnFactory.Create()
        column3 = TextBoxColumnFactory.Create()
        column4 = DoubleInputColumnFactory.Create()
        column5 = DoubleInputColumnFactory.Create()
        column6 = TextBoxColumnFactory.Create()
        column7 = DoubleInputColumnFactory.Create()
        column8 = IntegerInputColumnFactory.Create()
        column9 = DoubleInputColumnFactory.Create()
        column10 = ToolbarState.Create()
        column11 = DoubleInputColumnFactory.Create()
        column12 = DoubleInputColumnFactory.Create()
        column13 = DoubleInputColumnFactory.Create()
        column14 = TextBoxColumnFactory.Create()

        Dim columns As DataGridViewColumnCollection = GridColumnsGetter.Invoke(Me.dgv)
        ' The array length and every slot index are stored values, so column order follows the
        ' stored indices rather than the variable numbers. If two indices are equal, the later
        ' column overwrites the earlier one. An index at or past the stored length throws
        ' IndexOutOfRangeException. Any slot left unassigned stays Nothing.
        Dim newColumns As DataGridViewColumn() = DataGridViewColumnArrayFactory.NewDataGridViewColumnArray(ResourceReader.ReadInt32(10444))
        newColumns(ResourceReader.ReadInt32(10448)) = column1
        newColumns(ResourceReader.ReadInt32(10452)) = column2
        newColumns(ResourceReader.ReadInt32(10456)) = column3
        newColumns(ResourceReader.ReadInt32(10460)) = column4
        newColumns(ResourceReader.ReadInt32(10464)) = column5
        newColumns(ResourceReader.ReadInt32(10468)) = column6
        newColumns(ResourceReader.ReadInt32(10472)) = column7
        newColumns(ResourceReader.ReadInt32(10476)) = column8
        newColumns(ResourceReader.ReadInt32(10480)) = column9
        newColumns(ResourceReader.ReadInt32(10484)) = column10
        newColumns(ResourceReader.ReadInt32(10488)) = column11
        newColumns(ResourceReader.ReadInt32(10492)) = column12
        newColumns(ResourceReader.ReadInt32(10496)) = column13
        newColumns(ResourceReader.ReadInt32(10500)) = column14
        ' All fourteen columns go to the grid in this one call, and every per-column setting below
        ' runs afterwards on columns already added.
        ColumnRangeAdder.Run(columns, newColumns)

        ColumnNameSetter.Invoke(column1, StringTable2.GetString(8966))
        ' Column1 passes string 8966 to both calls. Every other column uses two different string
        ' entries.
        TillCounts.Run(column1, StringTable2.GetString(8966))
        ColumnVisibilitySetter.Invoke(column1, ResourceReader.ReadInt32(10504) <> 0)

        ColumnNameSetter.Invoke(column2, StringTable2.GetString(8985))
        TillCounts.Run(column2, StringTable2.GetString(9336))
        OpeningBalance.Run(column2, ResourceReader.ReadInt32(10508) <> 0)

        ColumnNameSetter.Invoke(column3, StringTable2.GetString(9004))
        TillCounts.Run(column3, StringTable2.GetString(9357))
        OpeningBalance.Run(column3, ResourceReader.ReadInt32(10512) <> 0)
        CellStyleWrapModeSetter.Invoke(MarginSetting.Run(column3), CType(ResourceReader.ReadInt32(10516), DataGridViewTriState))

        ColumnNameSetter.Invoke(column4, StringTable2.GetString(9027))
        TillCounts.Run(column4, StringTable2.GetString(18552))
        ' Each numeric column gets two alignment values from separate slots: one through the
        ' RefundQueue and HeaderCellStyleGetter chain, one through MarginSetting.
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(RefundQueue.Run(column4)), CType(ResourceReader.ReadInt32(10520), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(MarginSetting.Run(column4), CType(ResourceReader.ReadInt32(10524), DataGridViewContentAlignment))
        ' These two Double values come from 8-byte slots. The next read therefore starts 8 past
        ' each one.
        ButtonGroup.Run(column4, ResourceReader.ReadDouble(10528))
        DoubleDefaultSetter.Run(column4, ResourceReader.ReadDouble(10536))

        ColumnNameSetter.Invoke(column5, StringTable2.GetString(18436))
        TillCounts.Run(column5, StringTable2.GetString(18567))
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(RefundQueue.Run(column5)), CType(ResourceReader.ReadInt32(10544), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(MarginSetting.Run(column5), CType(ResourceReader.ReadInt32(10548), DataGridViewContentAlignment))
        ButtonGroup.Run(column5, ResourceReader.ReadDouble(10552))
        DoubleDefaultSetter.Run(column5, ResourceReader.ReadDouble(10560))

        ColumnNameSetter.Invoke(column6, StringTable2.GetString(18453))
        TillCounts.Run(column6, StringTable2.GetString(18578))
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(RefundQueue.Run(column6)), CType(ResourceReader.ReadInt32(10568), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(MarginSetting.Run(column6), CType(ResourceReader.ReadInt32(10572), DataGridViewContentAlignment))
        OpeningBalance.Run(column6, ResourceReader.ReadInt32(10576) <> 0)

        ColumnNameSetter.Invoke(column7, StringTable2.GetString(18470))
        TillCounts.Run(column7, StringTable2.GetString(12001))
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(RefundQueue.Run(column7)), CType(ResourceReader.ReadInt32(10580), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(MarginSetting.Run(column7), CType(ResourceReader.ReadInt32(10584), DataGridViewContentAlignment))
        ColumnVisibilitySetter.Invoke(column7, ResourceReader.ReadInt32(10588) <> 0)
        OpeningBalance.Run(column7, ResourceReader.ReadInt32(10592) <> 0)
        ButtonGroup.Run(column7, ResourceReader.ReadDouble(10596))
        DoubleDefaultSetter.Run(column7, ResourceReader.ReadDouble(10604))

        ColumnNameSetter.Invoke(column8, StringTable2.GetString(17147))
        TillCounts.Run(column8, StringTable2.GetString(11949))
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(RefundQueue.Run(column8)), CType(ResourceReader.ReadInt32(10612), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(MarginSetting.Run(column8), CType(ResourceReader.ReadInt32(10616), DataGridViewContentAlignment))
        ColumnVisibilitySetter.Invoke(column8, ResourceReader.ReadInt32(10620) <> 0)
        OpeningBalance.Run(column8, ResourceReader.ReadInt32(10624) <> 0)
        ' Only the integer column takes these three extra Int32 values.
        IntegerColumnMinValueSetter.Invoke(column8, ResourceReader.ReadInt32(10628))
        LocaleSettings.Run(column8, ResourceReader.ReadInt32(10632))
        IntegerColumnIncrementSetter.Invoke(column8, ResourceReader.ReadInt32(10636))

        ColumnNameSetter.Invoke(column9, StringTable2.GetString(18595))
        TillCounts.Run(column9, StringTable2.GetString(13209))
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(RefundQueue.Run(column9)), CType(ResourceReader.ReadInt32(10640), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(MarginSetting.Run(column9), CType(ResourceReader.ReadInt32(10644), DataGridViewContentAlignment))
        OpeningBalance.Run(column9, ResourceReader.ReadInt32(10648) <> 0)

        ' Column10 takes a literal string here instead of a StringTable2 entry, and its
        ' ColumnNameSetter call comes after the ButtonColumnTextSetter text instead of first.
        TillCounts.Run(column10, "")
        ButtonColumnTextSetter.Invoke(column10, StringTable2.GetString(18616))
        ColumnNameSetter.Invoke(column10, StringTable2.GetString(9452))
        ButtonColumnTextUsageSetter.Invoke(column10, ResourceReader.ReadInt32(10652) <> 0)
        ColumnWidthSetter.Invoke(column10, ResourceReader.ReadInt32(10656))
        OpeningBalance.Run(column10, ResourceReader.ReadInt32(10660) <> 0)

        ColumnNameSetter.Invoke(column11, StringTable2.GetString(18627))
        TillCounts.Run(column11, StringTable2.GetString(18640))
        ColumnVisibilitySetter.Invoke(column11, ResourceReader.ReadInt32(10664) <> 0)

        ColumnNameSetter.Invoke(column12, StringTable2.GetString(18665))
        TillCounts.Run(column12, StringTable2.GetString(18678))
        ColumnVisibilitySetter.Invoke(column12, ResourceReader.ReadInt32(10668) <> 0)

        ColumnNameSetter.Invoke(column13, StringTable2.GetString(18510))
        TillCounts.Run(column13, StringTable2.GetString(18699))
        ColumnVisibilitySetter.Invoke(column13, ResourceReader.ReadInt32(10672) <> 0)

        ColumnNameSetter.Invoke(column14, StringTable2.GetString(18529))
        TillCounts.Run(column14, StringTable2.GetString(18720))
        OpeningBalance.Run(column14, ResourceReader.ReadInt32(10676) <> 0)
        ColumnVisibilitySetter.Invoke(column14, ResourceReader.ReadInt32(10680) <> 0)
    End Sub

End Class
