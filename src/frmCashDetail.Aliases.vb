''' <summary>
''' The names under which the cash window's pieces reach its one item grid, its code and count
''' boxes and its own procedures, each returning or calling the one in use.
''' </summary>
Partial Public Class frmCashDetail

    Friend ReadOnly Property dgItem As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return DetailGrid
        End Get
    End Property

    Friend ReadOnly Property dgv As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return DetailGrid
        End Get
    End Property

    Friend ReadOnly Property dgvCashDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return DetailGrid
        End Get
    End Property

    Friend ReadOnly Property dgvDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return DetailGrid
        End Get
    End Property

    Friend ReadOnly Property dgvItems As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return DetailGrid
        End Get
    End Property

    Friend ReadOnly Property grdCashDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return DetailGrid
        End Get
    End Property

    Friend ReadOnly Property grdDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return DetailGrid
        End Get
    End Property

    Friend ReadOnly Property grdDetails As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return DetailGrid
        End Get
    End Property

    Friend ReadOnly Property gridViewHis As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return DetailGrid
        End Get
    End Property

    Friend ReadOnly Property txtCode As System.Windows.Forms.TextBox
        Get
            Return txtItemCode
        End Get
    End Property

    Friend ReadOnly Property txtCount As System.Windows.Forms.TextBox
        Get
            Return txtItemCount
        End Get
    End Property

    Friend ReadOnly Property OtherTextBox As System.Windows.Forms.TextBox
        Get
            Return txtCashDiscountAmount
        End Get
    End Property

    ''' <summary>The grid edit's name for the box that makes line discounts amounts, not rates.</summary>
    Friend ReadOnly Property chkDiscAmount As System.Windows.Forms.CheckBox
        Get
            Return chkAmountDiscount
        End Get
    End Property

    ''' <summary>
    ''' The sale's number and date under the names the A5 cash receipt reads them by; Public, as it
    ''' reaches them late-bound.
    ''' </summary>
    Public ReadOnly Property txtNumero As System.Windows.Forms.TextBox
        Get
            Return txtCashNumber
        End Get
    End Property

    Public ReadOnly Property dtpFecha As System.Windows.Forms.DateTimePicker
        Get
            Return dtpCashDate
        End Get
    End Property

    ''' <summary>
    ''' The sale's number, date and item lines under the names the A4 and 5x9 cash receipts read
    ''' them by from the document printed (ReportContext Current); Public, as they reach them
    ''' late-bound.
    ''' </summary>
    Public ReadOnly Property DocumentNumber As System.Windows.Forms.TextBox
        Get
            Return txtCashNumber
        End Get
    End Property

    Public ReadOnly Property DocumentDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtpCashDate
        End Get
    End Property

    Public ReadOnly Property Rows As System.Windows.Forms.DataGridViewRowCollection
        Get
            Return DetailGrid.Rows
        End Get
    End Property

    Private Sub PopulateCashDetail()
        FillCashDetail()
    End Sub

    Private Sub SaveCashDetailClick(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmButton.Click
        SaveCashDetailRecord()
    End Sub
End Class
