' Builds the invoice line-item grid: it styles _dataGridView, creates eighteen columns, adds them
' all in one AddRange call, and only then sets each column's name, header, width and limits. The
' tax-code drop-down gets its items from _detailTable, so GetInvoiceDetailTable must run before
' the loop that reads the table. Other code finds columns by the names set here, such as "Price"
' or "TaxCode". At setup, the chkShowOriginalQty checkbox decides whether the MRP, Price and Disc%
' columns start visible.
Imports DevComponents.DotNetBar.Controls

Partial Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every call appends a new set of eighteen columns, so the grid is expected to have no columns
    ''' when this runs.
    ''' </summary>
    Private Sub InitializeInvoiceGrid()
        With _dataGridView
            ' Users cannot add or delete rows directly; rows are removed through the Delete button
            ' column below.
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .RowHeadersVisible = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            ' Full-row selection with MultiSelect off means at most one whole row is selected at a
            ' time.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' With visual styles on, the system theme would override the header colours set below,
            ' so this must stay False for the SteelBlue and White headers to show.
            .EnableHeadersVisualStyles = False
            .Font = New Font(MasterFont, gFontSize)
            ' The row template affects only rows added after this point, so existing rows keep
            ' their old height.
            .RowTemplate.Height = 24
            .RowTemplate.MinimumHeight = 20
            .ColumnHeadersHeight = 30
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            ' Automatic column sizing is off so the fixed widths set below (250, 200, 80 and 40
            ' pixels) are kept.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .RowsDefaultCellStyle.BackColor = Color.LightGray

            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.SteelBlue
                .ForeColor = Color.White
                .Font = New Font(MasterFont, gFontSize, FontStyle.Bold)
            End With
            .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
        End With

        Dim colNo As New DataGridViewTextBoxColumn
        Dim colRef As New DataGridViewTextBoxColumn
        Dim colDesc As New DataGridViewTextBoxColumn
        Dim colNarration As New DataGridViewTextBoxColumn
        Dim colMRP As New DataGridViewDoubleInputColumn
        Dim colPrice As New DataGridViewDoubleInputColumn
        Dim ccbTaxCode As New DataGridViewComboBoxExColumn
        Dim colqty As New DataGridViewDoubleInputColumn
        Dim colPcs As New DataGridViewIntegerInputColumn
        Dim colDiscPer As New DataGridViewDoubleInputColumn
        Dim colDelete As New DataGridViewButtonXColumn
        Dim colDoc As New DataGridViewButtonXColumn
        Dim colTaxPercentage As New DataGridViewDoubleInputColumn
        Dim colTaxAmount As New DataGridViewDoubleInputColumn
        Dim colAmount As New DataGridViewDoubleInputColumn
        Dim colHsnCode As New DataGridViewTextBoxColumn
        Dim colIsFreeItem As New DataGridViewCheckBoxColumn
        Dim colHsnSelect As New DataGridViewButtonXColumn

        ' The array order fixes the display order, from SrNo first to HsnSelect last. Names are
        ' set after adding, which still works because lookups by name, such as Columns("MRP"),
        ' only happen further down.
        _dataGridView.Columns.AddRange(New DataGridViewColumn() {colNo, colRef, colDesc, colNarration, colMRP, colPrice, ccbTaxCode, colqty, _
                      colPcs, colDiscPer, colDelete, colDoc, colTaxPercentage, colTaxAmount, colAmount, colHsnCode, colIsFreeItem, colHsnSelect})

        With colNo
            .Name = "SrNo"
            .HeaderText = "SrNo"
            .ReadOnly = True
        End With

        With colRef
            .Name = "ProductName"
            .HeaderText = "Product"
            ' ProductName stays in the grid as a hidden column, while Description is the text
            ' users see.
            .Visible = False
        End With
        With colDesc
            .Name = "Description"
            .HeaderText = "Description"
            .Visible = True
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .Width = 250
        End With
        With colNarration
            .Name = "Narration"
            .HeaderText = "Narration"
            .Visible = True
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .Width = 200
            .ReadOnly = False
        End With
        With colMRP
            .Name = "MRP"
            .HeaderText = "MRP"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' MRP has a lower bound of 0 but, unlike Price and Qty, no upper bound is set here.
            .MinValue = 0
        End With
        With colPrice
            .Name = "Price"
            .HeaderText = "Price"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .MinValue = 0
            .MaxValue = 9999999
        End With

        With ccbTaxCode
            .Name = "TaxCode"
            .HeaderText = "TaxCode"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' DropDownList allows only values already in Items, and autocomplete suggests from
            ' that same list.
            .DropDownStyle = ComboBoxStyle.DropDownList
            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .AutoCompleteSource = AutoCompleteSource.ListItems

            ' The loop reads column index 0 of each result row as the code, so the query's first
            ' column must hold it. An empty result leaves the drop-down with no choices.
            GetInvoiceDetailTable("TaxMaster", "TaxCode", "TaxCode")
            For i = 0 To _detailTable.Rows.Count - 1
                .Items.Add(CStr(_detailTable.Rows(i)(0)))
            Next
            .Visible = True
            .Width = 80
            .DropDownHeight = 200
            ' With IntegralHeight off, the list keeps the full 200-pixel height instead of
            ' shrinking to fit a whole number of items.
            .IntegralHeight = False
        End With

        With colqty
            .Name = "Qty"
            .HeaderText = "Qty"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .ReadOnly = False
            .Visible = True
            .MinValue = 0
            .MaxValue = 9999999
        End With
        With colPcs
            .Name = "Pcs"
            .HeaderText = "Pcs"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Visible = True
            .ReadOnly = False
            .MinValue = 0
            ' Pcs accepts whole numbers from 0 to 99999, stepping by 1.
            .MaxValue = 99999
            .Increment = 1
        End With
        ' Disc% has no minimum or maximum set here.
        With colDiscPer
            .Name = "DiscPer"
            .HeaderText = "Disc%"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Visible = True
        End With

        With colDelete
            .HeaderText = ""
            .Text = hlpDeleteRow
            .Name = "Delete"
            ' Because this is False, the column Text is not shown automatically; each cell
            ' displays its own Value. HsnSelect, by contrast, shows "..." in every cell.
            .UseColumnTextForButtonValue = False
            .Width = 40
            .Visible = True
            .ReadOnly = False
        End With
        With colDoc
            .HeaderText = ""
            .Text = hlpDocument
            .Name = "Document"
            .UseColumnTextForButtonValue = False
            .Width = 40
            ' The Document button column is created and named but starts hidden.
            .Visible = False
        End With

        With colTaxPercentage
            .Name = "TaxVal"
            .HeaderText = "Tax %"
            ' Tax %, Tax Amt and Amount are read-only, so users cannot edit them; their values
            ' must be filled in by code.
            .ReadOnly = True
        End With
        With colTaxAmount
            .Name = "TaxAmt"
            .HeaderText = "Tax Amt"
            .ReadOnly = True
        End With
        With colAmount
            .Name = "Amount"
            .HeaderText = "Amount"
            .ReadOnly = True
        End With
        With colHsnCode
            .Name = "hsn"
            .HeaderText = "Hsn"
            .Visible = False
            .ReadOnly = True
        End With

        With colIsFreeItem
            .Name = "IsFreeItem"
            .HeaderText = "IsFreeItem"
            .Visible = True
            .ReadOnly = False
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        With colHsnSelect
            .HeaderText = "Hsn"
            .Text = "..."
            .Name = "HsnSelect"
            .UseColumnTextForButtonValue = True
            .Width = 40
            .Visible = True
            .ReadOnly = False
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Sorting is turned off so clicking the header of this button column does not reorder
            ' rows.
            .SortMode = DataGridViewColumnSortMode.NotSortable
        End With

        ' The checkbox is read only once, here; this method does not react to later changes of
        ' that checkbox.
        If chkShowOriginalQty.Checked Then
            With _dataGridView
                .Columns("MRP").Visible = True
                .Columns("Price").Visible = True
                .Columns("DiscPer").Visible = True
            End With
        Else
            With _dataGridView
                .Columns("MRP").Visible = False
                .Columns("Price").Visible = False
                .Columns("DiscPer").Visible = False
            End With
        End If

    End Sub
End Class
