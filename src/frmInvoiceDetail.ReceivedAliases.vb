''' <summary>
''' The names under which the invoice cover page reads the invoice window's controls, each
''' returning the control that the window declares.
''' </summary>
Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands back the customer English check box itself, so the cover page reads its live Checked
    ''' state when it prints.
    ''' </summary>
    Friend ReadOnly Property chkEnglishFormat As System.Windows.Forms.CheckBox
        Get
            Return _customerEnglishCheckBox
        End Get
    End Property

    ''' <summary>
    ''' Shares chkTaxInvoice with the tax receipts' chkVat, so both names report one Checked state.
    ''' </summary>
    Friend ReadOnly Property chkSalesTax As System.Windows.Forms.CheckBox
        Get
            Return chkTaxInvoice
        End Get
    End Property

    ''' <summary>
    ''' Returns the grand total TextBox despite the lbl prefix; the save stores Val of this same box
    ''' as GrandTotal.
    ''' </summary>
    Friend ReadOnly Property lblInvoiceTotal As System.Windows.Forms.TextBox
        Get
            Return _grandTotalTextBox
        End Get
    End Property

    Friend ReadOnly Property txtAccountNumber As System.Windows.Forms.TextBox
        Get
            Return _customerIdTextBox
        End Get
    End Property

    Friend ReadOnly Property txtBuyer As System.Windows.Forms.TextBox
        Get
            Return _customerFullNameTextBox
        End Get
    End Property

    ''' <summary>
    ''' A DevExpress DateEdit, the same one that dtDueDate and dtpDueDate return.
    ''' </summary>
    Friend ReadOnly Property txtDueDate As DevExpress.XtraEditors.DateEdit
        Get
            Return _dateDuePicker
        End Get
    End Property

    Friend ReadOnly Property txtMemo As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    ''' <summary>
    ''' Returns the pay term ComboBox, so the cover page gets a combo's text or selection, not a
    ''' TextBox.
    ''' </summary>
    Friend ReadOnly Property txtNet As System.Windows.Forms.ComboBox
        Get
            Return cbPayTerm
        End Get
    End Property

    Friend ReadOnly Property txtPostalCode As System.Windows.Forms.TextBox
        Get
            ' Returns _customerPostCodeTextBox, which is a different box from the _postCodeTextBox
            ' behind txtClientZip.
            Return _customerPostCodeTextBox
        End Get
    End Property

    Friend ReadOnly Property txtProvince As System.Windows.Forms.TextBox
        Get
            Return _customerProvinceTextBox
        End Get
    End Property

End Class
