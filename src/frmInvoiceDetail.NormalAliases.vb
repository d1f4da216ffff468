' The invoice window's controls under the names that the normal, tax 5x9, tax A5, 5-layer and
' 6-layer receipts and the margin window read them by: each name returns the window's own control
' of that meaning.
Partial Public Class frmInvoiceDetail
    ''' <summary>
    ''' GridViewDetail, grdLines and grdItems all return the same item grid. RecalculateTotals sums
    ''' this grid's col_GrossValue cells into the net total, and CalcTax writes each line's
    ''' col_TaxAmt here, so a receipt reading the grid sees those values.
    ''' </summary>
    Friend ReadOnly Property GridViewDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return _dataGridView
        End Get
    End Property

    ''' <summary>
    ''' cboInvoiceType, cmbDocument, cmbTitleType and cboTitleType are four names for
    ''' cmbInvoiceType. Each returns the control itself rather than a copy of its text, so a receipt
    ''' that sets its text or selection changes the window's own box.
    ''' </summary>
    Friend ReadOnly Property cboInvoiceType As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    ''' <summary>
    ''' cboLayout and cboReceiptForm both return the print format box, so the two names always agree
    ''' on the chosen layout.
    ''' </summary>
    Friend ReadOnly Property cboLayout As System.Windows.Forms.ComboBox
        Get
            Return _printFormatComboBox
        End Get
    End Property

    Friend ReadOnly Property cboReceiptForm As System.Windows.Forms.ComboBox
        Get
            Return _printFormatComboBox
        End Get
    End Property

    ''' <summary>
    ''' cboTaxMode and cboVatType are the same tax type box under two names.
    ''' </summary>
    Friend ReadOnly Property cboTaxMode As System.Windows.Forms.ComboBox
        Get
            Return _taxTypeComboBox
        End Get
    End Property

    Friend ReadOnly Property cboVatType As System.Windows.Forms.ComboBox
        Get
            Return _taxTypeComboBox
        End Get
    End Property

    ''' <summary>
    ''' This returns the VAT-included box that RecalculateTotals checks. When it is checked, tax is
    ''' taken out of the taxable amount and not added to the grand total. For example, at rate 7 a
    ''' taxable 107.00 gives tax 7.00 and a grand total of 107.00. Unchecked, it gives tax 7.49 and
    ''' 114.49, before round-off.
    ''' </summary>
    Friend ReadOnly Property chkApplyTax As System.Windows.Forms.CheckBox
        Get
            Return _vatIncludeCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The invoice date box. It is separate from dtpInvoiceDate, which returns the date picker
    ''' itself.
    ''' </summary>
    Friend ReadOnly Property chkInvoiceDate As System.Windows.Forms.CheckBox
        Get
            Return _dateInvoiceCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkPrintCode As System.Windows.Forms.CheckBox
        Get
            Return _showIdCheckBox
        End Get
    End Property

    ''' <summary>
    ''' chkPrintNotes and chkShowNote both return the print-remark box.
    ''' </summary>
    Friend ReadOnly Property chkPrintNotes As System.Windows.Forms.CheckBox
        Get
            Return _printRemarkCheckBox
        End Get
    End Property

    ''' <summary>
    ''' chkShowAmount, chkShowRates and ShowPrices all return _chkPrintMoney. Turning one off
    ''' through any name turns off all three.
    ''' </summary>
    Friend ReadOnly Property chkShowAmount As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintMoney
        End Get
    End Property

    Friend ReadOnly Property chkShowDescription As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintDescription
        End Get
    End Property

    Friend ReadOnly Property chkShowNote As System.Windows.Forms.CheckBox
        Get
            Return _printRemarkCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkShowRates As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintMoney
        End Get
    End Property

    Friend ReadOnly Property cmbDocument As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    ''' <summary>
    ''' cmbPaymentMode and txtMode both return the payment method combo box. Despite its prefix,
    ''' txtMode is a ComboBox.
    ''' </summary>
    Friend ReadOnly Property cmbPaymentMode As System.Windows.Forms.ComboBox
        Get
            Return _payMethodComboBox
        End Get
    End Property

    Friend ReadOnly Property cmbTitleType As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    ''' <summary>
    ''' LoadInvoiceDetail3 reads this picker's text with CDate to work out the due-day label. A
    ''' receipt that changes the date here does not update that label.
    ''' </summary>
    Friend ReadOnly Property dtpInvoiceDate As DevExpress.XtraEditors.DateEdit
        Get
            Return _dateInvoicePicker
        End Get
    End Property

    Friend ReadOnly Property grdLines As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return _dataGridView
        End Get
    End Property

    ''' <summary>
    ''' lblEmpty, lblNotApplicable, txtAmountPlaceholder, txtHiddenPrice, BlankValue and
    ''' txtDefaultAmount all return txtEmptyValue. Whatever that box holds is what each of these
    ''' names prints.
    ''' </summary>
    Friend ReadOnly Property lblEmpty As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property lblNotApplicable As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' This is a Label, unlike the other text aliases, which return TextBoxes or ComboBoxes.
    ''' </summary>
    Friend ReadOnly Property lblRemarks As System.Windows.Forms.Label
        Get
            Return NotesLabel
        End Get
    End Property

    ''' <summary>
    ''' _vatTextBox holds the tax that RecalculateTotals formats with "0.00". A receipt reading it
    ''' gets the rounded text, not the unrounded tax.
    ''' </summary>
    Friend ReadOnly Property lblVATAMOUNT As System.Windows.Forms.TextBox
        Get
            Return _vatTextBox
        End Get
    End Property

    ''' <summary>
    ''' rbDiscountAmount and rdoDiscountAmount return the same radio button. RecalculateTotals tests
    ''' only the percent radio, so this button affects the totals only through that one.
    ''' </summary>
    Friend ReadOnly Property rbDiscountAmount As System.Windows.Forms.RadioButton
        Get
            Return _discountBahtRadio
        End Get
    End Property

    Friend ReadOnly Property rdoDiscountAmount As System.Windows.Forms.RadioButton
        Get
            Return _discountBahtRadio
        End Get
    End Property

    Friend ReadOnly Property txtAmountPlaceholder As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' txtBankName returns the bank combo box. This is a different control from txtBank, which
    ''' LoadInvoiceDetail3 fills with the default bank's name and id.
    ''' </summary>
    Friend ReadOnly Property txtBankName As System.Windows.Forms.ComboBox
        Get
            Return _bankComboBox
        End Get
    End Property

    ''' <summary>
    ''' The invoice number box. LoadInvoiceDetail3 fills it from NextInvoiceNo, and mstrReceiptNo
    ''' reads the same box, so the receipt number and the bill number are always the same text.
    ''' </summary>
    Friend ReadOnly Property txtBillNo As System.Windows.Forms.TextBox
        Get
            Return _invoiceIdTextBox
        End Get
    End Property

    Friend ReadOnly Property txtChequeNo As System.Windows.Forms.TextBox
        Get
            Return _bankRefTextBox
        End Get
    End Property

    Friend ReadOnly Property txtClientCode As System.Windows.Forms.TextBox
        Get
            Return _customerIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' LoadInvoiceDetail3 clears this box to "" for a new invoice.
    ''' </summary>
    Friend ReadOnly Property txtClientTaxId As System.Windows.Forms.TextBox
        Get
            Return _customerTaxIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtCompanyAddress, txtCustomerAddress and txtPartyDetail all return _addressTextBox.
    ''' txtDeliveryAddress returns a different box, _customerAddressTextBox.
    ''' </summary>
    Friend ReadOnly Property txtCompanyAddress As System.Windows.Forms.TextBox
        Get
            Return _addressTextBox
        End Get
    End Property

    Friend ReadOnly Property txtCustomerAddress As System.Windows.Forms.TextBox
        Get
            Return _addressTextBox
        End Get
    End Property

    Friend ReadOnly Property txtCustomerCity As System.Windows.Forms.TextBox
        Get
            Return _customerAmphurTextBox
        End Get
    End Property

    Friend ReadOnly Property txtFax As System.Windows.Forms.TextBox
        Get
            Return _facsimileTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtFirstCopyText, txtCustomerInfo1, txtOriginalText and txtPaymentLabel all return the
    ''' invoice header box.
    ''' </summary>
    Friend ReadOnly Property txtFirstCopyText As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    Friend ReadOnly Property txtHiddenPrice As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property txtMode As System.Windows.Forms.ComboBox
        Get
            Return _payMethodComboBox
        End Get
    End Property

    ''' <summary>
    ''' txtNarration and txtPurposeText both return the remark box. LoadInvoiceDetail3 fills that
    ''' box with the default notes, or "" when there are none.
    ''' </summary>
    Friend ReadOnly Property txtNarration As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtParty and txtPayerName are the customer name box under two names.
    ''' </summary>
    Friend ReadOnly Property txtParty As System.Windows.Forms.TextBox
        Get
            Return _customerNameTextBox
        End Get
    End Property

    Friend ReadOnly Property txtPartyDetail As System.Windows.Forms.TextBox
        Get
            Return _addressTextBox
        End Get
    End Property

    Friend ReadOnly Property txtPayerName As System.Windows.Forms.TextBox
        Get
            Return _customerNameTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtPinCode and txtPostCode both return the post code box.
    ''' </summary>
    Friend ReadOnly Property txtPinCode As System.Windows.Forms.TextBox
        Get
            Return _postCodeTextBox
        End Get
    End Property

    Friend ReadOnly Property txtPurposeText As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtSecondCopyText, txtCopyText, txtCustomerInfo2 and txtPaymentNote all return the copy
    ''' header box.
    ''' </summary>
    Friend ReadOnly Property txtSecondCopyText As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceCopyTextBox
        End Get
    End Property

    ''' <summary>
    ''' RecalculateTotals subtracts this box's Val from the net total before working out the tax.
    ''' </summary>
    Friend ReadOnly Property txtSpecialDiscount As System.Windows.Forms.TextBox
        Get
            Return _specialDiscountTextBox
        End Get
    End Property

    ''' <summary>
    ''' mCustomerBillingState reads the text of this same province box, so the two always match.
    ''' </summary>
    Friend ReadOnly Property txtState As System.Windows.Forms.TextBox
        Get
            Return _customerProvinceTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtSubTotal and txtTotalHT both return the net total box. It holds the grid's line sum
    ''' before any discount, formatted "0.00".
    ''' </summary>
    Friend ReadOnly Property txtSubTotal As System.Windows.Forms.TextBox
        Get
            Return _netTotalTextBox
        End Get
    End Property

    Friend ReadOnly Property txtTotalHT As System.Windows.Forms.TextBox
        Get
            Return _netTotalTextBox
        End Get
    End Property

    ''' <summary>
    ''' The grand total box: the taxable amount, plus the tax when VAT is not included, plus Val of
    ''' the round-off box.
    ''' </summary>
    Friend ReadOnly Property txtTotalTTC As System.Windows.Forms.TextBox
        Get
            Return _grandTotalTextBox
        End Get
    End Property

    Friend ReadOnly Property txtWords As System.Windows.Forms.TextBox
        Get
            Return txtAmountInWords
        End Get
    End Property

    Friend ReadOnly Property BlankValue As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' RemoveControl sets this viewer's Document to Nothing before a receipt layout prints. A
    ''' receipt reading the viewer afterwards finds no document in it.
    ''' </summary>
    Friend ReadOnly Property ReceiptViewer As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return _viewerOne
        End Get
    End Property

    Friend ReadOnly Property ShowPrices As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintMoney
        End Get
    End Property

    Friend ReadOnly Property cboTitleType As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    Friend ReadOnly Property chkCancelled As System.Windows.Forms.CheckBox
        Get
            Return chkVoid
        End Get
    End Property

    ''' <summary>
    ''' chkCustomTitle, chkDefaultTitle and chkUseCustomTitle all return one check box, so all three
    ''' always have the same Checked state.
    ''' </summary>
    Friend ReadOnly Property chkCustomTitle As System.Windows.Forms.CheckBox
        Get
            Return _headerBillOneCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkDefaultTitle As System.Windows.Forms.CheckBox
        Get
            Return _headerBillOneCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkUseCustomTitle As System.Windows.Forms.CheckBox
        Get
            Return _headerBillOneCheckBox
        End Get
    End Property

    Friend ReadOnly Property grdItems As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return _dataGridView
        End Get
    End Property

    Friend ReadOnly Property txtCopyText As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceCopyTextBox
        End Get
    End Property

    Friend ReadOnly Property txtCustomerInfo1 As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    Friend ReadOnly Property txtCustomerInfo2 As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceCopyTextBox
        End Get
    End Property

    Friend ReadOnly Property txtDefaultAmount As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property txtDeliveryAddress As System.Windows.Forms.TextBox
        Get
            Return _customerAddressTextBox
        End Get
    End Property

    Friend ReadOnly Property txtDocumentTitle As System.Windows.Forms.TextBox
        Get
            Return _headerBillOneTextBox
        End Get
    End Property

    Friend ReadOnly Property txtOriginalText As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    Friend ReadOnly Property txtPaymentLabel As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    Friend ReadOnly Property txtPaymentNote As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceCopyTextBox
        End Get
    End Property

    Friend ReadOnly Property txtPostCode As System.Windows.Forms.TextBox
        Get
            Return _postCodeTextBox
        End Get
    End Property

    ' The invoice that the normal-2 receipt prints (ReportContext's Current, this window) under the
    ' names its code reads it by: the tax rate, the seller (the company record) and the states of
    ' the seller and the customer that decide its tax lines.
    Public ReadOnly Property mTaxRate As Double
        Get
            ' This uses Val, as RecalculateTotals does, so a receipt gets the same rate that the
            ' totals used. "7.5" gives 7.5, "" gives 0, and text starting with a non-digit also
            ' gives 0.
            Return Val(_vatRateTextBox.Text)
        End Get
    End Property

    Public ReadOnly Property mSupplierName As String
        Get
            ' Each supplier property reads the company settings anew on every get. None of them is
            ' stored on the window.
            Return Support.RecordStore.Product.CompanyName
        End Get
    End Property

    Public ReadOnly Property mSupplierAddress1 As String
        Get
            Return Support.RecordStore.Product.Address
        End Get
    End Property

    Public ReadOnly Property mSupplierAddress2 As String
        Get
            Return Support.RecordStore.Product.AddressLine2
        End Get
    End Property

    ''' <summary>
    ''' This returns the City setting.
    ''' </summary>
    Public ReadOnly Property mSupplierCityState As String
        Get
            Return Support.RecordStore.Product.City
        End Get
    End Property

    Public ReadOnly Property mSupplierZip As String
        Get
            Return Support.RecordStore.Product.PostalCode
        End Get
    End Property

    Public ReadOnly Property mSupplierGSTNo As String
        Get
            Return Support.RecordStore.Product.TaxNumber
        End Get
    End Property

    Public ReadOnly Property mSupplierBillingState As String
        Get
            Return Support.RecordStore.Product.Region
        End Get
    End Property

    Public ReadOnly Property mCustomerBillingState As String
        Get
            ' This is read from the window's province box, while mSupplierBillingState comes from
            ' the Region setting.
            Return _customerProvinceTextBox.Text
        End Get
    End Property
End Class

Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The invoice window under the other names that those receipts read it by (see InvoiceDetail).
        ''' </summary>
        Friend ReadOnly Property InvoiceDetailForm As Global.BelriRia.frmInvoiceDetail
            Get
                ' InvoiceDetailForm, FormInvoiceDetail and Invoice each return exactly what
                ' InvoiceDetail returns, so receipts that use different names all reach the same
                ' window.
                Return InvoiceDetail
            End Get
        End Property

        Friend ReadOnly Property FormInvoiceDetail As Global.BelriRia.frmInvoiceDetail
            Get
                Return InvoiceDetail
            End Get
        End Property

        Friend ReadOnly Property Invoice As Global.BelriRia.frmInvoiceDetail
            Get
                Return InvoiceDetail
            End Get
        End Property
    End Class
End Class
End Namespace
