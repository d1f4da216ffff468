' Sets up the detail grid dgv on this form. It first applies grid-wide behaviour, fonts, row and
' header sizes and header styles, then creates fourteen columns of four kinds, adds them in one
' batch, and only afterwards gives each column its name, header text and type-specific settings.
' Every flag, size, alignment, index and bound comes from ResourceReader at a fixed offset, and
' every piece of text except one header comes from StringTable2. Because the columns are
' configured after they are added, each setter acts on a column the grid already owns.
Imports DevComponents.DotNetBar.Controls
Imports Support

Partial Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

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

        ' Each integer flag becomes a Boolean through "<> 0", so any nonzero stored value means
        ' True. Int32 slots sit 4 bytes apart, so 10384, 10388 and 10392 are consecutive values.
        RowAddFlagSetter.Invoke(grid, ResourceReader.ReadInt32(10384) <> 0)
        AllowUserToDeleteRowsSetter.Invoke(grid, ResourceReader.ReadInt32(10388) <> 0)
        AllowUserToResizeRowsSetter.Invoke(grid, ResourceReader.ReadInt32(10392) <> 0)
        ColumnResizeFlagSetter.Invoke(grid, ResourceReader.ReadInt32(10396) <> 0)
        ColumnReorderFlagSetter.Invoke(grid, ResourceReader.ReadInt32(10400) <> 0)
        ' CType from the stored integer does not check that it is a defined member of
        ' DataGridViewSelectionMode. The same holds for every enum cast below.
        GridSelectionModeSetter.Invoke(grid, CType(ResourceReader.ReadInt32(10404), DataGridViewSelectionMode))
        DataGridViewMultiSelectSetter.Invoke(grid, ResourceReader.ReadInt32(10408) <> 0)
        ' The font family from StringTable2 entry 538 is used again for the column header font, so
        ' both fonts share one family and can differ in size.
        GridFontSetter.Invoke(grid, SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(10412)))
        ' RowTemplateReader is called separately for the height and for the minimum height. Both
        ' values go to the template that rows added later are copied from.
        RowHeightSetter.Invoke(RowTemplateReader.Invoke(grid), ResourceReader.ReadInt32(10416))
        RowMinimumHeightSetter.Invoke(RowTemplateReader.Invoke(grid), ResourceReader.ReadInt32(10420))
        ColumnHeadersHeightSetter.Invoke(grid, ResourceReader.ReadInt32(10424))
        ColumnHeadersHeightSizeModeSetter.Invoke(grid, CType(ResourceReader.ReadInt32(10428), DataGridViewColumnHeadersHeightSizeMode))
        AutoSizeColumnsModeSetter.Invoke(grid, CType(ResourceReader.ReadInt32(10432), DataGridViewAutoSizeColumnsMode))
        ' This runs before the columns below are added, so it does not size them.
        ColumnAutoResizer.Invoke(grid)
        ' Row headers and column headers get the same Run call. Each call receives its own
        ' HighlightColorGetter.Create() result.
        Support.SummaryPanel.Run(RowHeadersCellStyleGetter.Invoke(grid), HighlightColorGetter.Create())
        ' The style is fetched once so that the three calls after it all change one column header
        ' style object.
        Dim headerStyle As DataGridViewCellStyle = ColumnHeadersStyleGetter.Invoke(grid)
        Support.SummaryPanel.Run(headerStyle, HighlightColorGetter.Create())
        SelectionForeColorSetter.Invoke(headerStyle, BlackColorGetter.Invoke())
        CellStyleFontSetter.Invoke(headerStyle, FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(10436), CType(ResourceReader.ReadInt32(10440), FontStyle)))
        ' With Color.Empty, row cells have no back colour of their own and inherit it through the
        ' DataGridView cell style chain.
        CellStyleBackColorSetter.Invoke(RowsDefaultCellStyleGetter.Invoke(grid), Color.Empty)

        ' Each factory result goes into a variable of a fixed type. TextBoxColumnFactory feeds the text
        ' columns, DoubleInputColumnFactory the double-input columns, IntegerInputColumnFactory the integer column and
        ' ButtonColumnFactory the button column.
        column1 = TextBoxColumnFactory.Create()
        column2 = TextBoxColumnFactory.Create()
        column3 = TextBoxColumnFactory.Create()
        column4 = DoubleInputColumnFactory.Create()
        column5 = DoubleInputColumnFactory.Create()
        column6 = TextBoxColumnFactory.Create()
        column7 = DoubleInputColumnFactory.Create()
        column8 = IntegerInputColumnFactory.Create()
        column9 = DoubleInputColumnFactory.Create()
        column10 = ButtonColumnFactory.Create()
        column11 = DoubleInputColumnFactory.Create()
        column12 = DoubleInputColumnFactory.Create()
        column13 = DoubleInputColumnFactory.Create()
        column14 = TextBoxColumnFactory.Create()

        ' The array length and each slot index come from the resource. Each index must fall inside
        ' that length, or the assignment throws. The fourteen indices must also be distinct; a
        ' repeated index would overwrite one column and leave another slot as Nothing.
        Dim columns As DataGridViewColumnCollection = GridColumnsGetter.Invoke(Me.dgv)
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
        ' All columns are added in one call. The grid's left-to-right order follows the array
        ' slots, not the column1 to column14 numbering.
        ColumnRangeAdder.Run(columns, newColumns)

        ' The same StringTable2 entry serves as both the name and the header text of column1.
        ' Columns 2 to 14 use different entries for the two.
        ColumnNameSetter.Invoke(column1, StringTable2.GetString(8966))
        ColumnHeaderTextSetter.Invoke(column1, StringTable2.GetString(8966))
        ColumnVisibilitySetter.Invoke(column1, ResourceReader.ReadInt32(10504) <> 0)

        ColumnNameSetter.Invoke(column2, StringTable2.GetString(8985))
        ColumnHeaderTextSetter.Invoke(column2, StringTable2.GetString(9336))
        ColumnReadOnlySetter.Invoke(column2, ResourceReader.ReadInt32(10508) <> 0)

        ColumnNameSetter.Invoke(column3, StringTable2.GetString(9004))
        ColumnHeaderTextSetter.Invoke(column3, StringTable2.GetString(9357))
        ColumnReadOnlySetter.Invoke(column3, ResourceReader.ReadInt32(10512) <> 0)
        ' WrapMode goes on the column's own cell style, so it applies only to column3's cells.
        CellStyleWrapModeSetter.Invoke(ColumnCellStyleGetter.Invoke(column3), CType(ResourceReader.ReadInt32(10516), DataGridViewTriState))

        ColumnNameSetter.Invoke(column4, StringTable2.GetString(9027))
        ColumnHeaderTextSetter.Invoke(column4, StringTable2.GetString(18552))
        ' Each numeric column gets two alignment values from separate slots: one through the
        ' HeaderCellGetter and HeaderCellStyleGetter chain, one through ColumnCellStyleGetter.
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(HeaderCellGetter.Invoke(column4)), CType(ResourceReader.ReadInt32(10520), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(ColumnCellStyleGetter.Invoke(column4), CType(ResourceReader.ReadInt32(10524), DataGridViewContentAlignment))
        ' Bounds are doubles read 8 bytes apart: 10528 then 10536, then 10552 and 10560 for
        ' column5. The maximum is always set before the minimum on the double columns.
        DoubleColumnMaxValueSetter.Invoke(column4, ResourceReader.ReadDouble(10528))
        DoubleColumnMinValueSetter.Invoke(column4, ResourceReader.ReadDouble(10536))

        ColumnNameSetter.Invoke(column5, StringTable2.GetString(18436))
        ColumnHeaderTextSetter.Invoke(column5, StringTable2.GetString(18567))
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(HeaderCellGetter.Invoke(column5)), CType(ResourceReader.ReadInt32(10544), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(ColumnCellStyleGetter.Invoke(column5), CType(ResourceReader.ReadInt32(10548), DataGridViewContentAlignment))
        DoubleColumnMaxValueSetter.Invoke(column5, ResourceReader.ReadDouble(10552))
        DoubleColumnMinValueSetter.Invoke(column5, ResourceReader.ReadDouble(10560))

        ColumnNameSetter.Invoke(column6, StringTable2.GetString(18453))
        ColumnHeaderTextSetter.Invoke(column6, StringTable2.GetString(18578))
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(HeaderCellGetter.Invoke(column6)), CType(ResourceReader.ReadInt32(10568), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(ColumnCellStyleGetter.Invoke(column6), CType(ResourceReader.ReadInt32(10572), DataGridViewContentAlignment))
        ' column6 is a text column, yet it gets the same header and cell alignment pair as the
        ' numeric columns.
        ColumnReadOnlySetter.Invoke(column6, ResourceReader.ReadInt32(10576) <> 0)

        ColumnNameSetter.Invoke(column7, StringTable2.GetString(18470))
        ColumnHeaderTextSetter.Invoke(column7, StringTable2.GetString(12001))
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(HeaderCellGetter.Invoke(column7)), CType(ResourceReader.ReadInt32(10580), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(ColumnCellStyleGetter.Invoke(column7), CType(ResourceReader.ReadInt32(10584), DataGridViewContentAlignment))
        ' column7 has the largest set of settings among the double columns: alignment, visibility,
        ' read-only and both bounds.
        ColumnVisibilitySetter.Invoke(column7, ResourceReader.ReadInt32(10588) <> 0)
        ColumnReadOnlySetter.Invoke(column7, ResourceReader.ReadInt32(10592) <> 0)
        DoubleColumnMaxValueSetter.Invoke(column7, ResourceReader.ReadDouble(10596))
        DoubleColumnMinValueSetter.Invoke(column7, ResourceReader.ReadDouble(10604))

        ColumnNameSetter.Invoke(column8, StringTable2.GetString(17147))
        ColumnHeaderTextSetter.Invoke(column8, StringTable2.GetString(11949))
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(HeaderCellGetter.Invoke(column8)), CType(ResourceReader.ReadInt32(10612), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(ColumnCellStyleGetter.Invoke(column8), CType(ResourceReader.ReadInt32(10616), DataGridViewContentAlignment))
        ColumnVisibilitySetter.Invoke(column8, ResourceReader.ReadInt32(10620) <> 0)
        ColumnReadOnlySetter.Invoke(column8, ResourceReader.ReadInt32(10624) <> 0)
        ' Unlike the double columns, the integer column sets its minimum before its maximum, then
        ' a step value.
        IntegerColumnMinValueSetter.Invoke(column8, ResourceReader.ReadInt32(10628))
        IntegerColumnMaxValueSetter.Invoke(column8, ResourceReader.ReadInt32(10632))
        IntegerColumnIncrementSetter.Invoke(column8, ResourceReader.ReadInt32(10636))

        ColumnNameSetter.Invoke(column9, StringTable2.GetString(18595))
        ColumnHeaderTextSetter.Invoke(column9, StringTable2.GetString(13209))
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(HeaderCellGetter.Invoke(column9)), CType(ResourceReader.ReadInt32(10640), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(ColumnCellStyleGetter.Invoke(column9), CType(ResourceReader.ReadInt32(10644), DataGridViewContentAlignment))
        ColumnReadOnlySetter.Invoke(column9, ResourceReader.ReadInt32(10648) <> 0)

        ' Column10 takes a literal string here instead of a StringTable2 entry, and its
        ' ColumnNameSetter call comes after the ButtonColumnTextSetter text instead of first.
        ColumnHeaderTextSetter.Invoke(column10, "")
        ' The button text comes from the string table, while the header text is the literal set
        ' just above.
        ButtonColumnTextSetter.Invoke(column10, StringTable2.GetString(18616))
        ColumnNameSetter.Invoke(column10, StringTable2.GetString(9452))
        ' This flag follows the same "<> 0" rule and is applied after the button text has been
        ' set.
        ButtonColumnTextUsageSetter.Invoke(column10, ResourceReader.ReadInt32(10652) <> 0)
        ' column10 is the only column given an explicit width here. The other columns keep
        ' whatever width the factory and the grid's sizing mode produce.
        ColumnWidthSetter.Invoke(column10, ResourceReader.ReadInt32(10656))
        ColumnReadOnlySetter.Invoke(column10, ResourceReader.ReadInt32(10660) <> 0)

        ' columns 11 to 13 are double-input columns set up with only a name, header text and
        ' visibility. Their alignment and bounds stay as DoubleInputColumnFactory left them.
        ColumnNameSetter.Invoke(column11, StringTable2.GetString(18627))
        ColumnHeaderTextSetter.Invoke(column11, StringTable2.GetString(18640))
        ColumnVisibilitySetter.Invoke(column11, ResourceReader.ReadInt32(10664) <> 0)

        ColumnNameSetter.Invoke(column12, StringTable2.GetString(18665))
        ColumnHeaderTextSetter.Invoke(column12, StringTable2.GetString(18678))
        ColumnVisibilitySetter.Invoke(column12, ResourceReader.ReadInt32(10668) <> 0)

        ColumnNameSetter.Invoke(column13, StringTable2.GetString(18510))
        ColumnHeaderTextSetter.Invoke(column13, StringTable2.GetString(18699))
        ColumnVisibilitySetter.Invoke(column13, ResourceReader.ReadInt32(10672) <> 0)

        ColumnNameSetter.Invoke(column14, StringTable2.GetString(18529))
        ColumnHeaderTextSetter.Invoke(column14, StringTable2.GetString(18720))
        ' column14 reads the last two flags, 10676 and 10680. This continues the 4-byte steps from
        ' the integer slots used above.
        ColumnReadOnlySetter.Invoke(column14, ResourceReader.ReadInt32(10676) <> 0)
        ColumnVisibilitySetter.Invoke(column14, ResourceReader.ReadInt32(10680) <> 0)
    End Sub

End Class
