Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Whether the A4 cash receipt prints each line's code with its name. No box or setting of the
    ''' cash window holds this choice, so the receipt prints the name alone.
    ''' </summary>
    Friend IncludeCode As Boolean

    ''' <summary>
    ''' Whether the A4 cash receipt prints each line's discount as a formatted amount: the line
    ''' discounts are amounts while the amount-discount box is ticked, and rates otherwise.
    ''' </summary>
    Friend ReadOnly Property IncludeAmount As Boolean
        Get
            Return chkAmountDiscount.Checked
        End Get
    End Property

End Class
