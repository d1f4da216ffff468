' Rebuilds the columns and look of the results grid on frmBarcodeMain. SetupResultsGrid clears
' DataGridViewX1's columns, makes six new ones (three text, one double input, one integer input
' and one button), adds them in one call, and then sets each column's name, header, editing rules
' and format. After that it sets grid-wide behaviour, fonts and colours. Every number and flag
' comes from ResourceReader at a fixed offset, and every string comes from StringTable2.
Imports Support

Partial Class frmBarcodeMain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SetupResultsGrid()
        PageLayout.Invoke(Holder41.Invoke(Me.DataGridViewX1))
        ' The columns are cleared first, so a second call rebuilds the grid with the same six
        ' columns instead of adding six more.
        GridColumnsClearer.Invoke(GridColumnsGetter.Invoke(Me.DataGridViewX1))
        Dim textColumn1 As DataGridViewTextBoxColumn = TextBoxColumnFactory.Create()
        Dim textColumn2 As DataGridViewTextBoxColumn = TextBoxColumnFactory.Create()
        Dim textColumn3 As DataGridViewTextBoxColumn = TextBoxColumnFactory.Create()
        Dim doubleColumn As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn = DoubleInputColumnFactory.Create()
        Dim integerColumn As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn = IntegerInputColumnFactory.Create()
        Dim buttonColumn As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn = ButtonColumnFactory.Create()
        Dim gridColumns As DataGridViewColumnCollection = GridColumnsGetter.Invoke(Me.DataGridViewX1)
        ' The array length is read from a resource. Each of the six indices read below must fall
        ' inside it, or the assignment throws IndexOutOfRangeException.
        Dim newColumns As DataGridViewColumn() = DataGridViewColumnArrayFactory.NewDataGridViewColumnArray(ResourceReader.ReadInt32(4996))
        newColumns(ResourceReader.ReadInt32(5000)) = textColumn1
        newColumns(ResourceReader.ReadInt32(5004)) = textColumn2
        newColumns(ResourceReader.ReadInt32(5008)) = textColumn3
        newColumns(ResourceReader.ReadInt32(5012)) = doubleColumn
        newColumns(ResourceReader.ReadInt32(5016)) = integerColumn
        newColumns(ResourceReader.ReadInt32(5020)) = buttonColumn
        ' All six columns are added at once, and their order in the array sets the order in which
        ' they are added.
        ColumnRangeAdder.Invoke(gridColumns, newColumns)

        ' This column uses the same string for its name and its header text. The other columns
        ' read two different strings.
        ColumnNameSetter.Invoke(textColumn1, StringTable2.GetString(8966))
        ColumnHeaderTextSetter.Invoke(textColumn1, StringTable2.GetString(8966))
        ' Flags are stored as Int32, and any nonzero value means True. Every Boolean setting below
        ' follows this rule.
        ColumnVisibilitySetter.Invoke(textColumn1, ResourceReader.ReadInt32(5024) <> 0)

        ColumnNameSetter.Invoke(textColumn2, StringTable2.GetString(8985))
        ColumnHeaderTextSetter.Invoke(textColumn2, StringTable2.GetString(9336))
        ColumnReadOnlySetter.Invoke(textColumn2, ResourceReader.ReadInt32(5028) <> 0)

        ColumnNameSetter.Invoke(textColumn3, StringTable2.GetString(9004))
        ColumnHeaderTextSetter.Invoke(textColumn3, StringTable2.GetString(9357))
        ColumnReadOnlySetter.Invoke(textColumn3, ResourceReader.ReadInt32(5032) <> 0)

        ColumnNameSetter.Invoke(doubleColumn, StringTable2.GetString(9027))
        ColumnHeaderTextSetter.Invoke(doubleColumn, StringTable2.GetString(9378))
        ' The header alignment and the body alignment are set on separate styles: the header
        ' cell's style and the column's cell style. The resource value is cast straight to the
        ' enum, with no range check.
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(HeaderCellGetter.Invoke(doubleColumn)), CType(ResourceReader.ReadInt32(5036), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(ColumnCellStyleGetter.Invoke(doubleColumn), CType(ResourceReader.ReadInt32(5040), DataGridViewContentAlignment))
        ' The format string from StringTable2 controls how the double values are shown in the
        ' column's cells.
        CellStyleFormatSetter.Invoke(ColumnCellStyleGetter.Invoke(doubleColumn), StringTable2.GetString(9403))
        ColumnReadOnlySetter.Invoke(doubleColumn, ResourceReader.ReadInt32(5044) <> 0)

        ColumnNameSetter.Invoke(integerColumn, StringTable2.GetString(9046))
        ColumnHeaderTextSetter.Invoke(integerColumn, StringTable2.GetString(9408))
        CellAlignmentSetter.Invoke(HeaderCellStyleGetter.Invoke(HeaderCellGetter.Invoke(integerColumn)), CType(ResourceReader.ReadInt32(5048), DataGridViewContentAlignment))
        CellAlignmentSetter.Invoke(ColumnCellStyleGetter.Invoke(integerColumn), CType(ResourceReader.ReadInt32(5052), DataGridViewContentAlignment))
        ColumnReadOnlySetter.Invoke(integerColumn, ResourceReader.ReadInt32(5056) <> 0)
        ' The minimum, maximum and increment set the limits and the step for values edited in the
        ' integer column.
        IntegerColumnMinValueSetter.Invoke(integerColumn, ResourceReader.ReadInt32(5060))
        IntegerColumnMaxValueSetter.Invoke(integerColumn, ResourceReader.ReadInt32(5064))
        IntegerColumnIncrementSetter.Invoke(integerColumn, ResourceReader.ReadInt32(5068))

        ' The button column has no header text. Its caption comes from the button text string set
        ' on the next line.
        ColumnHeaderTextSetter.Invoke(buttonColumn, "")
        ButtonColumnTextSetter.Invoke(buttonColumn, StringTable2.GetString(9435))
        ColumnNameSetter.Invoke(buttonColumn, StringTable2.GetString(9452))
        ButtonColumnTextUsageSetter.Invoke(buttonColumn, ResourceReader.ReadInt32(5072) <> 0)
        ColumnWidthSetter.Invoke(buttonColumn, ResourceReader.ReadInt32(5076))
        ColumnReadOnlySetter.Invoke(buttonColumn, ResourceReader.ReadInt32(5080) <> 0)

        Dim grid As DevComponents.DotNetBar.Controls.DataGridViewX = Me.DataGridViewX1
        RowAddFlagSetter.Invoke(grid, ResourceReader.ReadInt32(5084) <> 0)
        AllowUserToDeleteRowsSetter.Invoke(grid, ResourceReader.ReadInt32(5088) <> 0)
        AllowUserToResizeRowsSetter.Invoke(grid, ResourceReader.ReadInt32(5092) <> 0)
        ColumnResizeFlagSetter.Invoke(grid, ResourceReader.ReadInt32(5096) <> 0)
        ColumnReorderFlagSetter.Invoke(grid, ResourceReader.ReadInt32(5100) <> 0)
        ' Like the other enum settings, the selection mode is cast from a raw Int32 without
        ' checking that it is valid.
        GridSelectionModeSetter.Invoke(grid, CType(ResourceReader.ReadInt32(5104), DataGridViewSelectionMode))
        DataGridViewMultiSelectSetter.Invoke(grid, ResourceReader.ReadInt32(5108) <> 0)
        ' The grid font uses the family string at 538 and a Single size. The column headers reuse
        ' that family at the end of this method, with their own size and style.
        GridFontSetter.Invoke(grid, SharedHolder015.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(5112)))
        ColumnHeadersHeightSizeModeSetter.Invoke(grid, CType(ResourceReader.ReadInt32(5116), DataGridViewColumnHeadersHeightSizeMode))
        RowHeadersVisibleSetter.Invoke(grid, ResourceReader.ReadInt32(5120) <> 0)
        ' The row template's height and minimum height apply to rows created after this point.
        RowHeightSetter.Invoke(RowTemplateReader.Invoke(grid), ResourceReader.ReadInt32(5124))
        RowMinimumHeightSetter.Invoke(RowTemplateReader.Invoke(grid), ResourceReader.ReadInt32(5128))
        ColumnHeadersHeightSetter.Invoke(grid, ResourceReader.ReadInt32(5132))
        HeaderVisualStylesSetter.Invoke(grid, ResourceReader.ReadInt32(5136) <> 0)
        ' Color.Empty leaves the rows' back colour unset. The white back colour set on the default
        ' cell style two lines down then shows through.
        CellStyleBackColorSetter.Invoke(RowsDefaultCellStyleGetter.Invoke(grid), Color.Empty)
        SummaryPanel.Invoke(AlternatingRowsStyleReader.Invoke(grid), HighlightColorGetter.Create())
        CellStyleBackColorSetter.Invoke(DefaultCellStyleGetter.Invoke(grid), WhiteColorGetter.Invoke())
        CellForeColorSetter.Invoke(DefaultCellStyleGetter.Invoke(grid), BlackColorGetter.Invoke())
        AutoSizeColumnsModeSetter.Invoke(grid, CType(ResourceReader.ReadInt32(5140), DataGridViewAutoSizeColumnsMode))
        ' The columns are resized once, right after the auto-size mode is set.
        ColumnAutoResizer.Invoke(grid)
        SummaryPanel.Invoke(RowHeadersCellStyleGetter.Invoke(grid), HighlightColorGetter.Create())

        ' The header style is held in one local, so the colour, selection fore colour and font
        ' below all change the same style object.
        Dim cellStyle As DataGridViewCellStyle = ColumnHeadersStyleGetter.Invoke(grid)
        SummaryPanel.Invoke(cellStyle, HighlightColorGetter.Create())
        SelectionForeColorSetter.Invoke(cellStyle, BlackColorGetter.Invoke())
        CellStyleFontSetter.Invoke(cellStyle, FontFactory.Create(StringTable2.GetString(538), ResourceReader.ReadSingle(5144), CType(ResourceReader.ReadInt32(5148), FontStyle)))
    End Sub

End Class
