' Builds the bill-detail grid on this form: it sets grid-wide behavior and styling, creates eleven
' columns, appends them in one fixed order and then configures each one. Most columns are tied by
' DataPropertyName to a field of whatever data source is later bound, such as "billdate" or
' "balamt". Automatic column generation is off, so only these columns appear, and every bound
' column is read-only. The one column a user can interact with is an unbound "View" button column.
Partial Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns.AddRange appends to the existing collection, so calling this a second time would add
    ''' another eleven columns after the first set.
    ''' </summary>
    Private Sub InitializeBillDetailGrid()
        Dim clmnpkgcd, clmnpkgnm As DataGridViewTextBoxColumn
        Dim clmnCheked As DataGridViewCheckBoxColumn
        Dim clmnBillDate, clmnDueDate, clmnPaidDate As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
        Dim clmnPaid As DataGridViewCheckBoxColumn
        Dim clmnBillAmt, clmnPaidAmt, clmnBalAmt As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
        Dim clmnStock As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn

        With Me.dgvInvBillDetl
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            ' With this off, fields in the bound source that no column names by DataPropertyName
            ' are not shown as extra columns.
            .AutoGenerateColumns = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .Font = New Font("Microsoft Sans Serif", 9.0!)
            .RowTemplate.Height = 25
            .RowTemplate.MinimumHeight = 25
            .ColumnHeadersHeight = 35
            ' AutoSize lets the header row grow to fit its text, so the 35 set above acts as a
            ' starting height rather than a fixed one.
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            .ClearSelection()
            .DefaultCellStyle.BackColor = Color.White
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.LightSteelBlue
                .ForeColor = Color.Black
                .Font = New Font("Microsoft Sans Serif", 9.0!, FontStyle.Bold)
            End With
            ' Color.Empty leaves the row selection color unset here, so rows use the selection
            ' color from the grid's default cell style.
            .RowsDefaultCellStyle.SelectionBackColor = Color.Empty
        End With

        clmnpkgcd = New DataGridViewTextBoxColumn()
        clmnpkgnm = New DataGridViewTextBoxColumn()
        clmnBillDate = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        clmnDueDate = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        clmnPaidDate = New DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn()
        clmnPaid = New DataGridViewCheckBoxColumn()
        clmnBillAmt = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        clmnPaidAmt = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        clmnBalAmt = New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
        clmnStock = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        clmnCheked = New DataGridViewCheckBoxColumn()

        ' Display order and column indexes follow this array, so the first column has index 0 and
        ' the last one, Select, has index 10; code that reads cells by index depends on this
        ' order.
        Me.dgvInvBillDetl.Columns.AddRange(New DataGridViewColumn() {clmnpkgcd, clmnpkgnm, clmnBillDate, clmnDueDate, clmnPaidDate, clmnPaid, clmnBillAmt, clmnPaidAmt, clmnBalAmt, clmnStock, clmnCheked})

        'clmnpkgcd
        With clmnpkgcd
            .HeaderText = "itemcd"
            .DataPropertyName = "itemcd"
            ' The column stays bound while hidden, so each row's item code can still be read from
            ' its cells.
            .Visible = False
        End With

        'clmnpkgnm
        With clmnpkgnm
            .HeaderText = "Description"
            .DataPropertyName = "description"
            .ReadOnly = True
        End With

        'clmnBillDate
        With clmnBillDate
            .HeaderText = "Bill Date"
            .DataPropertyName = "billdate"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ReadOnly = True
        End With

        'clmnDueDate
        With clmnDueDate
            .HeaderText = "Due Date"
            .DataPropertyName = "duedate"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ReadOnly = True
        End With

        'clmnPaidDate
        With clmnPaidDate
            .HeaderText = "Paid Date"
            .DataPropertyName = "paiddate"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' This column is hidden but still bound, so the paid date remains available in each
            ' row.
            .Visible = False
            .ReadOnly = True
        End With

        'clmnPaid
        With clmnPaid
            .HeaderText = "Paid"
            .DataPropertyName = "ispaid"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ReadOnly = True
            ' Also hidden yet bound, so the paid flag can be read from the row without being
            ' displayed.
            .Visible = False
        End With

        'clmnBillAmt
        With clmnBillAmt
            .HeaderText = "Bill Amount"
            .DataPropertyName = "billamt"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .ReadOnly = True
        End With

        'clmnPaidAmt
        With clmnPaidAmt
            .HeaderText = "Paid Amount"
            .DataPropertyName = "paidamt"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .ReadOnly = True
            ' Sets zero as the lowest value this input column accepts.
            .MinValue = 0
        End With

        'clmnBalAmt
        With clmnBalAmt
            .HeaderText = "Balance"
            .DataPropertyName = "balamt"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .ReadOnly = True
        End With

        'clmnStock
        With clmnStock
            ' An empty DataPropertyName leaves this column unbound, so no source field supplies
            ' its value.
            .DataPropertyName = ""
            .Text = "View"
            .HeaderText = "Stock"
            ' With this set, every row's button shows the column's Text, "View", instead of a
            ' per-cell value.
            .UseColumnTextForButtonValue = True
            .Width = 60
            .ReadOnly = False
        End With

        'clmnCheked
        With clmnCheked
            .HeaderText = "Select"
            .DataPropertyName = "selected"
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Read-only stops the user from ticking this box by editing the cell, so its value
            ' comes from the bound "selected" field or from code.
            .ReadOnly = True
            .Visible = True
        End With
    End Sub

End Class
