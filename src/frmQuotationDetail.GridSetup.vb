' Sets up the quotation detail grid: its look, the columns of each quoted line, their value ranges
' and which of them can be edited. InitializeDetailGrid creates the columns, adds them in one
' fixed order, and then names and configures each one. It fills the VAT type drop-down from
' _quotationTable after LoadQuotationTable, and appends a copy button column and three plain text
' columns at the end. Two inputs decide what can be edited: gi_Editable, where zero locks most
' columns and hides the remove buttons, and the chkActivePY check box, which is read once at the
' end.
Imports DevComponents.DotNetBar.Controls

Partial Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so Handles clauses in the class can attach to the grid's events;
    ''' InitializeDetailGrid expects it to exist already when it runs.
    ''' </summary>
    Friend WithEvents grid As DataGridViewX
    ''' <summary>
    ''' Its Checked state when InitializeDetailGrid runs decides whether the unit price or the total
    ''' without VAT is the column the user types into.
    ''' </summary>
    Friend WithEvents chkActivePY As CheckBox

    ''' <summary>
    ''' Must run once on an empty grid, because it adds columns without clearing any; a second call
    ''' would add a second set of columns with the same names.
    ''' </summary>
    Private Sub InitializeDetailGrid()
        With grid
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            ' Body and header fonts both come from gs_GridFont and Globals.gi_GridFontSize, so
            ' changing the size setting resizes the whole grid.
            .Font = New Font(gs_GridFont, Globals.gi_GridFontSize)
            .RowTemplate.Height = 25
            .RowTemplate.MinimumHeight = 25
            .ColumnHeadersHeight = 40
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            ' No columns exist yet, so AutoResizeColumns does little here; the AllCells mode keeps
            ' resizing columns as rows arrive, and the MinimumWidth values set later act as floors
            ' under it.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            .AutoResizeColumns()
            .RowsDefaultCellStyle.BackColor = Color.White
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.LightSteelBlue
                .SelectionForeColor = Color.Black
                .Font = New Font(gs_GridFont, Globals.gi_GridFontSize, FontStyle.Bold)
            End With
            .DefaultCellStyle.SelectionBackColor = Color.Empty
        End With

        ' The row key is kept in this column, which stays hidden so it can be read in code without
        ' being shown.
        Dim ID As New DataGridViewTextBoxColumn()
        Dim ProductCodeColumn As New DataGridViewTextBoxColumn()
        Dim ProductNameColumn As New DataGridViewTextBoxColumn()
        Dim PriceColumn As New DataGridViewDoubleInputColumn()
        Dim DiscountColumn As New DataGridViewDoubleInputColumn()
        Dim VATTypeColumn As New DataGridViewComboBoxExColumn()
        Dim price_pro As New DataGridViewDoubleInputColumn()
        Dim NumProductsColumn As New DataGridViewIntegerInputColumn()
        Dim price_wo_vat As New DataGridViewDoubleInputColumn()
        Dim RemoveActivityButtonColumn As New DataGridViewButtonXColumn()
        Dim RemoveActivityCopy As New DataGridViewButtonXColumn()
        Dim SubTotalColumn As New DataGridViewDoubleInputColumn()
        Dim VATColumn As New DataGridViewDoubleInputColumn()
        Dim in_house As New DataGridViewDoubleInputColumn()
        Dim purchase_price As New DataGridViewTextBoxColumn()
        ' Columns are named only after this call; the lookups by name at the end of this method
        ' depend on those names being set first.
        ' CalculateTotals reads quantity and price at 2 and 3, the VAT percent at 5 and the VAT amount
        ' at 6, and writes the line total at 7; the stock check reads the code at 0.
        grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {ProductCodeColumn, ProductNameColumn, NumProductsColumn, PriceColumn, DiscountColumn, price_pro, VATColumn, SubTotalColumn, ID, VATTypeColumn, price_wo_vat, RemoveActivityButtonColumn, RemoveActivityCopy, in_house, purchase_price})

        ID.Name = "ID"
        ID.HeaderText = "ID"
        ID.Visible = False

        ' ProductCodeColumn
        ProductCodeColumn.Name = gs_ProductCode
        ProductCodeColumn.HeaderText = gs_ProductCode
        ' VB evaluates gi_Editable = 0 as a Boolean, so the column is read-only only when
        ' gi_Editable is zero, and any other value makes it editable.
        ProductCodeColumn.ReadOnly = gi_Editable = 0

        ' ProductNameColumn
        ProductNameColumn.Name = gs_Product
        ProductNameColumn.HeaderText = gs_Product
        ProductNameColumn.ReadOnly = gi_Editable = 0
        ProductNameColumn.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        ProductNameColumn.MinimumWidth = 200

        ' PriceColumn
        PriceColumn.Name = gs_UnitPrice
        PriceColumn.HeaderText = gs_UnitPrice
        PriceColumn.HeaderCell.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        PriceColumn.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        ' Price, discount and VAT percent have floors of 0, and discount and VAT percent also have
        ' ceilings of 100, so entries outside these ranges are held at the limits by the input
        ' columns.
        PriceColumn.MinValue = 0

        ' DiscountColumn
        DiscountColumn.Name = gs_Discount
        DiscountColumn.HeaderText = gs_Discount
        DiscountColumn.HeaderCell.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DiscountColumn.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DiscountColumn.MinValue = 0
        DiscountColumn.MaxValue = 100

        'VAT ID column
        VATTypeColumn.Name = gs_VATType
        VATTypeColumn.HeaderText = gs_VATType
        VATTypeColumn.HeaderCell.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        VATTypeColumn.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        VATTypeColumn.DropDownStyle = ComboBoxStyle.DropDownList
        VATTypeColumn.AutoCompleteMode = AutoCompleteMode.None
        VATTypeColumn.AutoCompleteSource = AutoCompleteSource.None

        'Populating VATTYPE combobox here
        LoadQuotationTable("vat_type", gs_VATType, "vat_desc")
        ' An empty table gives 0 To -1, so the loop is skipped and the drop-down has no items; a
        ' DBNull in the first column would make CStr throw.
        For i As Integer = 0 To _quotationTable.Rows.Count - 1
            VATTypeColumn.Items.Add(CStr(_quotationTable.Rows(i).Item(0)))
        Next
        VATTypeColumn.ReadOnly = gi_Editable = 0
        VATTypeColumn.MinimumWidth = 100
        VATTypeColumn.DropDownHeight = 150
        VATTypeColumn.IntegralHeight = False

        ' VAT percentage
        price_pro.Name = "VatPercent"
        price_pro.HeaderText = "VAT (%)"
        price_pro.HeaderCell.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        price_pro.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        price_pro.Visible = True
        price_pro.ReadOnly = gi_Editable = 0
        price_pro.MinValue = 0
        price_pro.MaxValue = 100

        ' NumProductsColumn
        NumProductsColumn.Name = gs_Quantity
        NumProductsColumn.HeaderText = gs_Quantity
        NumProductsColumn.HeaderCell.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        NumProductsColumn.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        NumProductsColumn.ReadOnly = gi_Editable = 0
        ' Quantity ranges from 1 to 99999 in steps of 1, so a line can never be given a zero
        ' quantity from the grid.
        NumProductsColumn.MinValue = 1
        NumProductsColumn.MaxValue = 99999
        NumProductsColumn.Increment = 1

        ' Total Price w/o VAT
        price_wo_vat.Name = gs_TotalWOVAT
        price_wo_vat.HeaderText = gs_TotalWOVAT
        price_wo_vat.HeaderCell.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        price_wo_vat.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        price_wo_vat.ReadOnly = gi_Editable = 0

        ' RemoveActivity Button
        RemoveActivityButtonColumn.HeaderText = ""
        RemoveActivityButtonColumn.Text = gs_RemoveBtn
        RemoveActivityButtonColumn.Name = gs_Remove
        ' With UseColumnTextForButtonValue set, every row's button shows gs_RemoveBtn whatever the
        ' cell holds.
        RemoveActivityButtonColumn.UseColumnTextForButtonValue = True
        RemoveActivityButtonColumn.Width = 60
        RemoveActivityButtonColumn.ReadOnly = False
        ' Both remove button columns appear only when gi_Editable is nonzero, matching the
        ' editable data columns.
        RemoveActivityButtonColumn.Visible = gi_Editable <> 0

        RemoveActivityCopy.HeaderText = ""
        RemoveActivityCopy.Text = gs_RemoveBtn
        RemoveActivityCopy.Name = gs_Remove
        RemoveActivityCopy.UseColumnTextForButtonValue = True
        RemoveActivityCopy.Width = 60
        RemoveActivityCopy.ReadOnly = False
        RemoveActivityCopy.Visible = gi_Editable <> 0

        ' SubTotalColumn
        SubTotalColumn.Name = gs_TotalWVAT
        SubTotalColumn.HeaderText = gs_TotalWVAT
        SubTotalColumn.Visible = True

        ' VATColumn
        VATColumn.Name = "VatAmount"
        VATColumn.HeaderText = gs_Discount
        VATColumn.Visible = False

        'in_house
        in_house.Name = gs_InHouse
        in_house.HeaderText = gs_InHouse
        in_house.Visible = True

        purchase_price.Name = gs_PurPrice
        purchase_price.HeaderText = gs_PurPrice & "_W@OVAT"
        purchase_price.ReadOnly = gi_Editable = 0
        purchase_price.Visible = False

        ' This column is added after the AddRange call, so it lands at index 15, after all fifteen
        ' earlier columns.
        Dim CopyButtonColumn As New DataGridViewButtonXColumn()
        grid.Columns.Add(CopyButtonColumn)
        CopyButtonColumn.HeaderText = gs_PurPrice & "_W@OVAT"
        CopyButtonColumn.Text = "Copy"
        CopyButtonColumn.Name = "Copy"
        CopyButtonColumn.UseColumnTextForButtonValue = True
        CopyButtonColumn.Width = 60
        CopyButtonColumn.ReadOnly = False
        CopyButtonColumn.HeaderCell.Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        CopyButtonColumn.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        CopyButtonColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        ' The unit, cash price and warranty of each line, which the printed quotation reads.
        grid.Columns.Add("sUnit", "Unit")
        grid.Columns.Add("curCashPrice", "Cash price")
        grid.Columns.Add("dWrantyExp", "Warranty")

        ' This block runs last, so it overrides the gi_Editable-based flag set earlier on the
        ' total without VAT column. Checked makes the unit price editable and the total read-only,
        ' while unchecked does the reverse, and it does so even when gi_Editable is 0.
        If chkActivePY.Checked Then
            With grid
                .Columns(gs_UnitPrice).ReadOnly = False
                ' Both branches leave the discount column editable.
                .Columns(gs_Discount).ReadOnly = False
                .Columns(gs_TotalWOVAT).ReadOnly = True
            End With
        Else
            With grid
                .Columns(gs_UnitPrice).ReadOnly = True
                .Columns(gs_Discount).ReadOnly = False
                .Columns(gs_TotalWOVAT).ReadOnly = False
            End With
        End If
    End Sub

End Class
