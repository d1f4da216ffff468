' The invoice window's controls and print switches under the names that the A4 receipts
' (arReceiptA4, arReceiptA401 to arReceiptA410) read them by: each name returns the window's own
' control (or its value) of that meaning.
Partial Public Class frmInvoiceDetail
    ''' <summary>
    ''' The window's default instance, the one the receipts read.
    ''' </summary>
    Friend Shared ReadOnly Property DefInstance As frmInvoiceDetail
        Get
            ' My.Forms hands back the project's default instance and makes a new one when none
            ' exists or the last one was disposed, so a receipt reading this after the window was
            ' closed gets a new form whose controls hold only their starting values, not the
            ' invoice that was on screen.
            Return My.Forms.frmInvoiceDetail
        End Get
    End Property

    ''' <summary>
    ''' Each property here hands out the live control, not a copy of its text or state, so a receipt
    ''' that sets Text or Checked through it changes what the window itself shows.
    ''' </summary>
    Friend ReadOnly Property BlankAmount As System.Windows.Forms.TextBox
        Get
            ' txtEmptyValue sits behind many names: BlankAmount, EmptyText, lblHidden,
            ' lblNoAmount, txtBlankAmount, txtDefaultValue, txtMaskText, txtTextoSinValores and
            ' txtZeroAmount all return this same box, so text set through one is seen through all
            ' of them.
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property BlankText As String
        Get
            ' The text is read at each call, not stored, so a receipt gets whatever is in the box
            ' at the moment it asks; ReceiptTitle and the Boolean switches further down read their
            ' controls the same way.
            Return txtEmptyValue.Text
        End Get
    End Property

    Friend ReadOnly Property cblName As System.Windows.Forms.CheckBox
        Get
            ' chkCombineDescription is also returned by IncludeDetails, so both names report one
            ' checked state.
            Return chkCombineDescription
        End Get
    End Property

    Friend ReadOnly Property cboFormType As System.Windows.Forms.ComboBox
        Get
            ' The print format box has only this name, while the paper size box is reached through
            ' cboPrintType, PaperSizeBox, PaperType, PaperSize, PaperFormat, PageFormat and
            ' PaperOption.
            Return _printFormatComboBox
        End Get
    End Property

    Friend ReadOnly Property cboPrintType As System.Windows.Forms.ComboBox
        Get
            ' This is the same combo as PaperSizeBox and the PaperSize group below, so a selection
            ' made through any of those names moves all of them.
            Return _paperSizeComboBox
        End Get
    End Property

    ' The 5-layer receipt reads the invoice window as its print options window (ReportContext
    ' PrintOptionsForm), late-bound: the paper size box, and the item grid whose lines it prints.
    Public ReadOnly Property PaperSizeBox As System.Windows.Forms.ComboBox
        Get
            Return _paperSizeComboBox
        End Get
    End Property

    ''' <summary>
    ''' This is typed as the plain DataGridView, while the Friend grid names below use
    ''' DataGridViewX; both hand back the one _dataGridView instance.
    ''' </summary>
    Public ReadOnly Property RecordLimitBox As System.Windows.Forms.DataGridView
        Get
            Return _dataGridView
        End Get
    End Property

    Friend ReadOnly Property cboRateID As System.Windows.Forms.ComboBox
        Get
            ' _taxTypeComboBox also answers to cmbVatType, so both names show one tax type
            ' selection.
            Return _taxTypeComboBox
        End Get
    End Property

    Friend ReadOnly Property cboTemplate As System.Windows.Forms.ComboBox
        Get
            ' cmbInvoiceType backs cboTemplate, cboTransactionType, cmbReceiptType,
            ' cmbTipoDocumento and ComboAccountGroup, so each of those reads the one invoice type
            ' selection.
            Return cmbInvoiceType
        End Get
    End Property

    Friend ReadOnly Property cboTerms As System.Windows.Forms.TextBox
        Get
            ' This is a TextBox, so a caller reads its Text; txtPaymentTerms returns the same box.
            Return _conditionTextBox
        End Get
    End Property

    Friend ReadOnly Property cboTransactionType As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    Friend ReadOnly Property CheckCheque As System.Windows.Forms.CheckBox
        Get
            ' chkCheque is shared with chkByCheque.
            Return chkCheque
        End Get
    End Property

    Friend ReadOnly Property CheckDueDate As System.Windows.Forms.CheckBox
        Get
            ' _dateDueCheckBox is shared by CheckDueDate, chkFechaVencimiento and chkPrintDueDate;
            ' the due date value itself is read through DateDue or dtpFechaVencimiento.
            Return _dateDueCheckBox
        End Get
    End Property

    Friend ReadOnly Property CheckShowBarcode As System.Windows.Forms.CheckBox
        Get
            ' _printBarcodeCheckBox is also returned by chkBarcode.
            Return _printBarcodeCheckBox
        End Get
    End Property

    Friend ReadOnly Property CheckShowLogo As System.Windows.Forms.CheckBox
        Get
            ' The logo switch is reached only through this name.
            Return _showLogoCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkBarcode As System.Windows.Forms.CheckBox
        Get
            Return _printBarcodeCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkBillDetails As System.Windows.Forms.CheckBox
        Get
            ' _chkShowDetail is shared with chkShowDetails.
            Return _chkShowDetail
        End Get
    End Property

    Friend ReadOnly Property chkByCheque As System.Windows.Forms.CheckBox
        Get
            Return chkCheque
        End Get
    End Property

    Friend ReadOnly Property chkCalculateTotals As System.Windows.Forms.CheckBox
        Get
            ' chkAutoCalculate is reached only through this name.
            Return chkAutoCalculate
        End Get
    End Property

    Friend ReadOnly Property chkConcepto As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintDescription
        End Get
    End Property

    Friend ReadOnly Property chkDate As System.Windows.Forms.CheckBox
        Get
            ' _dateInvoiceCheckBox backs chkDate, chkIssueDate and chkPrintInvoiceDate; the
            ' invoice date editor next to it is read through dtpPrintDate.
            Return _dateInvoiceCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkFechaVencimiento As System.Windows.Forms.CheckBox
        Get
            Return _dateDueCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkIssueDate As System.Windows.Forms.CheckBox
        Get
            Return _dateInvoiceCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkMostrarValores As System.Windows.Forms.CheckBox
        Get
            ' _chkPrintMoney is returned by chkMostrarValores, chkPrintAmount and ShowRates, and
            ' ShowPrice reports its Checked state, so unchecking the box switches every one of
            ' those names off at once.
            Return _chkPrintMoney
        End Get
    End Property

    Friend ReadOnly Property chkNarration As System.Windows.Forms.CheckBox
        Get
            ' _printRemarkCheckBox answers to chkNarration, chkPrintRemarks and chkRemarks.
            Return _printRemarkCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkOfficialReceipt As System.Windows.Forms.CheckBox
        Get
            ' _headerBillOneCheckBox backs chkOfficialReceipt, chkReceiptType, chkStandardNote,
            ' chkStandardTitle and RadioReceipt; RadioReceipt is typed CheckBox as well, so a
            ' caller handles it as a check box.
            Return _headerBillOneCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkPrintAmount As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintMoney
        End Get
    End Property

    Friend ReadOnly Property chkPrintDueDate As System.Windows.Forms.CheckBox
        Get
            Return _dateDueCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkPrintInvoiceDate As System.Windows.Forms.CheckBox
        Get
            Return _dateInvoiceCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkPrintRemarks As System.Windows.Forms.CheckBox
        Get
            Return _printRemarkCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkReceiptType As System.Windows.Forms.CheckBox
        Get
            Return _headerBillOneCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkRemarks As System.Windows.Forms.CheckBox
        Get
            Return _printRemarkCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkServiceCode As System.Windows.Forms.CheckBox
        Get
            ' _showIdCheckBox is behind chkServiceCode, ShowItemCode and ShowPartNumber, and
            ' ShowProductCode reports its Checked state.
            Return _showIdCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkShowDetails As System.Windows.Forms.CheckBox
        Get
            Return _chkShowDetail
        End Get
    End Property

    Friend ReadOnly Property chkShowRemark As System.Windows.Forms.CheckBox
        Get
            ' chkAppendNote is returned by chkShowRemark, ckbToPrintItDt, IncludeExtra and
            ' ShowItemNote, and ShowNote reports whether it is checked.
            Return chkAppendNote
        End Get
    End Property

    Friend ReadOnly Property chkStandardNote As System.Windows.Forms.CheckBox
        Get
            Return _headerBillOneCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkStandardTitle As System.Windows.Forms.CheckBox
        Get
            Return _headerBillOneCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkTaxIncluded As System.Windows.Forms.CheckBox
        Get
            ' _vatIncludeCheckBox is also returned by TaxIncluded.
            Return _vatIncludeCheckBox
        End Get
    End Property

    Friend ReadOnly Property chkUseTaxColumn As System.Windows.Forms.CheckBox
        Get
            ' chkShowTax is also returned by ShowTax.
            Return chkShowTax
        End Get
    End Property

    Friend ReadOnly Property ckbToPrintItDt As System.Windows.Forms.CheckBox
        Get
            Return chkAppendNote
        End Get
    End Property

    Friend ReadOnly Property cmbBanco As System.Windows.Forms.ComboBox
        Get
            ' _bankComboBox is also returned by TextBank, which is typed ComboBox too.
            Return _bankComboBox
        End Get
    End Property

    Friend ReadOnly Property cmbFormaPago As System.Windows.Forms.ComboBox
        Get
            ' _payMethodComboBox is shared with cmbPayMode.
            Return _payMethodComboBox
        End Get
    End Property

    Friend ReadOnly Property cmbPayMode As System.Windows.Forms.ComboBox
        Get
            Return _payMethodComboBox
        End Get
    End Property

    Friend ReadOnly Property cmbReceiptType As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    Friend ReadOnly Property cmbTipoDocumento As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    Friend ReadOnly Property cmbVatType As System.Windows.Forms.ComboBox
        Get
            Return _taxTypeComboBox
        End Get
    End Property

    Friend ReadOnly Property ComboAccountGroup As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    Friend ReadOnly Property CustomerCode As System.Windows.Forms.TextBox
        Get
            ' The customer id box has only this name; the customer name box is reached through
            ' LookUpCustomer, TextReceivedFrom, txtReceivedFrom and CustomerName.
            Return _customerIdTextBox
        End Get
    End Property

    Friend ReadOnly Property DateCheque As System.Windows.Forms.DateTimePicker
        Get
            ' This is a WinForms DateTimePicker, whose Value is a non-nullable DateTime, while the
            ' due and invoice date editors below are DevExpress DateEdit controls, so a caller
            ' cannot treat the two kinds as one type; dtpPaidDate returns this same picker.
            Return _datePaidPicker
        End Get
    End Property

    Friend ReadOnly Property DateDue As DevExpress.XtraEditors.DateEdit
        Get
            ' _dateDuePicker is also returned by dtpFechaVencimiento.
            Return _dateDuePicker
        End Get
    End Property

    Friend ReadOnly Property dtpFechaVencimiento As DevExpress.XtraEditors.DateEdit
        Get
            Return _dateDuePicker
        End Get
    End Property

    Friend ReadOnly Property dtpPaidDate As System.Windows.Forms.DateTimePicker
        Get
            Return _datePaidPicker
        End Get
    End Property

    Friend ReadOnly Property dtpPrintDate As DevExpress.XtraEditors.DateEdit
        Get
            ' The invoice date editor is reached only through this name.
            Return _dateInvoicePicker
        End Get
    End Property

    Friend ReadOnly Property EmptyText As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property grdComm As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            ' The item grid: grdComm, grdDetail, Grid, ItemsGrid and lsvInvoiceDetail return it as
            ' DataGridViewX, and the Public members further down return it again as DataGridView,
            ' so rows added or removed show through every one of those names.
            Return _dataGridView
        End Get
    End Property

    Friend ReadOnly Property grdDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return _dataGridView
        End Get
    End Property

    Friend ReadOnly Property Grid As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return _dataGridView
        End Get
    End Property

    Friend ReadOnly Property IncludeDetails As System.Windows.Forms.CheckBox
        Get
            Return chkCombineDescription
        End Get
    End Property

    Friend ReadOnly Property IncludeExtra As System.Windows.Forms.CheckBox
        Get
            Return chkAppendNote
        End Get
    End Property

    Friend ReadOnly Property IsIssued As System.Windows.Forms.CheckBox
        Get
            Return _paidStatusCheckBox
        End Get
    End Property

    Friend ReadOnly Property IsNumericTax As Boolean
        Get
            ' This is true when rbTaxPercent is selected, read at each call; optFixedTax hands out
            ' the other button, rbVatValue.
            Return rbTaxPercent.Checked
        End Get
    End Property

    Friend ReadOnly Property ItemsGrid As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return _dataGridView
        End Get
    End Property

    Friend ReadOnly Property lblCurrencyName As System.Windows.Forms.TextBox
        Get
            ' This is a TextBox, so a caller reads the currency name from its Text.
            Return txtCurrency
        End Get
    End Property

    Friend ReadOnly Property lblHidden As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property lblNoAmount As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property lblTitle As System.Windows.Forms.TextBox
        Get
            ' _headerInvoiceTextBox is reached through lblTitle, txtContent1, txtDemoText1 and
            ' txtHeaderNote1, and ReceiptTitle returns its text.
            Return _headerInvoiceTextBox
        End Get
    End Property

    Friend ReadOnly Property LookUpCustomer As System.Windows.Forms.TextBox
        Get
            Return _customerNameTextBox
        End Get
    End Property

    Friend ReadOnly Property lsvInvoiceDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return _dataGridView
        End Get
    End Property

    Friend ReadOnly Property optFixedTax As System.Windows.Forms.RadioButton
        Get
            Return rbVatValue
        End Get
    End Property

    Friend ReadOnly Property PaperType As Integer
        Get
            ' SelectedIndex is the zero-based position of the chosen paper size, and it is -1 when
            ' nothing is selected. With the third entry chosen this returns 2, so a receipt that
            ' picks a layout by this number must also handle -1.
            Return _paperSizeComboBox.SelectedIndex
        End Get
    End Property

    Friend ReadOnly Property RadioReceipt As System.Windows.Forms.CheckBox
        Get
            Return _headerBillOneCheckBox
        End Get
    End Property

    Friend ReadOnly Property ReceiptTitle As String
        Get
            ' This is the text of the same header box that lblTitle returns, read fresh at each
            ' call.
            Return _headerInvoiceTextBox.Text
        End Get
    End Property

    Friend ReadOnly Property ShowBatch As System.Windows.Forms.CheckBox
        Get
            ' chkShowBatch is reached only through this name.
            Return chkShowBatch
        End Get
    End Property

    Friend ReadOnly Property ShowItemCode As System.Windows.Forms.CheckBox
        Get
            Return _showIdCheckBox
        End Get
    End Property

    Friend ReadOnly Property ShowItemNote As System.Windows.Forms.CheckBox
        Get
            Return chkAppendNote
        End Get
    End Property

    Friend ReadOnly Property ShowNote As Boolean
        Get
            ' Only the Checked value comes back, so a caller can read the switch through this name
            ' but cannot change it.
            Return chkAppendNote.Checked
        End Get
    End Property

    Friend ReadOnly Property ShowPartNumber As System.Windows.Forms.CheckBox
        Get
            Return _showIdCheckBox
        End Get
    End Property

    Friend ReadOnly Property ShowPrice As Boolean
        Get
            ' This reads _chkPrintMoney, the same box behind chkPrintAmount and ShowRates.
            Return _chkPrintMoney.Checked
        End Get
    End Property

    Friend ReadOnly Property ShowProductCode As Boolean
        Get
            Return _showIdCheckBox.Checked
        End Get
    End Property

    Friend ReadOnly Property ShowRates As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintMoney
        End Get
    End Property

    Friend ReadOnly Property ShowTax As System.Windows.Forms.CheckBox
        Get
            Return chkShowTax
        End Get
    End Property

    Friend ReadOnly Property TaxIncluded As System.Windows.Forms.CheckBox
        Get
            Return _vatIncludeCheckBox
        End Get
    End Property

    Friend ReadOnly Property TextAccountName As System.Windows.Forms.TextBox
        Get
            ' _headerBillOneTextBox is returned by TextAccountName, txtReceiptCaption, txtVATNote
            ' and ReceiptText.
            Return _headerBillOneTextBox
        End Get
    End Property

    Friend ReadOnly Property TextAddress As System.Windows.Forms.TextBox
        Get
            ' _addressTextBox is a different box from _customerAddressTextBox, which
            ' txtShipToAddress returns.
            Return _addressTextBox
        End Get
    End Property

    Friend ReadOnly Property TextBank As System.Windows.Forms.ComboBox
        Get
            Return _bankComboBox
        End Get
    End Property

    Friend ReadOnly Property TextContact As System.Windows.Forms.TextBox
        Get
            ' txtAttention is shared with txtContactPerson.
            Return txtAttention
        End Get
    End Property

    Friend ReadOnly Property TextDetail As System.Windows.Forms.TextBox
        Get
            ' _remarkTextBox backs TextDetail, TextRemark, txtObservacion and txtRemarksEntry.
            Return _remarkTextBox
        End Get
    End Property

    Friend ReadOnly Property TextDocumentNo As System.Windows.Forms.TextBox
        Get
            ' _invoiceIdTextBox backs TextDocumentNo, txtBillNumber and txtNumeroDocumento.
            Return _invoiceIdTextBox
        End Get
    End Property

    Friend ReadOnly Property TextPaidTo As System.Windows.Forms.TextBox
        Get
            ' _customerFullNameTextBox also answers to txtAccountName, which is a different box
            ' from the header box behind TextAccountName.
            Return _customerFullNameTextBox
        End Get
    End Property

    Friend ReadOnly Property TextReceivedFrom As System.Windows.Forms.TextBox
        Get
            Return _customerNameTextBox
        End Get
    End Property

    Friend ReadOnly Property TextRemark As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    Friend ReadOnly Property TextTotal As System.Windows.Forms.TextBox
        Get
            ' _grandTotalTextBox backs TextTotal, txtBillAmount, txtINV_TOTAL and
            ' txtInvoiceAmount; the net total is a separate box read through txtNetAmount.
            Return _grandTotalTextBox
        End Get
    End Property

    Friend ReadOnly Property TextTotalText As System.Windows.Forms.TextBox
        Get
            ' txtAmountInWords is also returned by txtTotalInWords.
            Return txtAmountInWords
        End Get
    End Property

    Friend ReadOnly Property txtAccount As System.Windows.Forms.TextBox
        Get
            ' txtBankAccountNo is returned by txtAccount, txtAccountNo, txtNumeroCuenta and
            ' txtPayableAccount.
            Return txtBankAccountNo
        End Get
    End Property

    Friend ReadOnly Property txtAccountName As System.Windows.Forms.TextBox
        Get
            Return _customerFullNameTextBox
        End Get
    End Property

    Friend ReadOnly Property txtAccountNo As System.Windows.Forms.TextBox
        Get
            Return txtBankAccountNo
        End Get
    End Property

    Friend ReadOnly Property txtAmountDue As System.Windows.Forms.ComboBox
        Get
            ' txtRemainPayment is a ComboBox, so txtAmountDue, txtBalance and txtCurrentDue are
            ' typed ComboBox, and a caller reads the amount from its Text.
            Return txtRemainPayment
        End Get
    End Property

    Friend ReadOnly Property txtAmountReceived As System.Windows.Forms.TextBox
        Get
            ' txtAmountPaid is shared with txtReceivedAmount.
            Return txtAmountPaid
        End Get
    End Property

    Friend ReadOnly Property txtBalance As System.Windows.Forms.ComboBox
        Get
            Return txtRemainPayment
        End Get
    End Property

    Friend ReadOnly Property txtBankCode As System.Windows.Forms.TextBox
        Get
            ' _bankBranchTextBox has only this name, while txtBankCodeAlt and txtTypeNumber both
            ' return _bankRefTextBox.
            Return _bankBranchTextBox
        End Get
    End Property

    Friend ReadOnly Property txtBankCodeAlt As System.Windows.Forms.TextBox
        Get
            Return _bankRefTextBox
        End Get
    End Property

    Friend ReadOnly Property txtBillAmount As System.Windows.Forms.TextBox
        Get
            Return _grandTotalTextBox
        End Get
    End Property

    Friend ReadOnly Property txtBillNumber As System.Windows.Forms.TextBox
        Get
            Return _invoiceIdTextBox
        End Get
    End Property

    Friend ReadOnly Property txtBlankAmount As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property txtCashier As System.Windows.Forms.TextBox
        Get
            ' _employeeNameTextBox is shared with txtEmployeeName.
            Return _employeeNameTextBox
        End Get
    End Property

    Friend ReadOnly Property txtConcepto As System.Windows.Forms.TextBox
        Get
            ' txtConcept is also returned by the Public TxtNature.
            Return txtConcept
        End Get
    End Property

    Friend ReadOnly Property txtContactPerson As System.Windows.Forms.TextBox
        Get
            Return txtAttention
        End Get
    End Property

    Friend ReadOnly Property txtContent1 As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    Friend ReadOnly Property txtContent2 As System.Windows.Forms.TextBox
        Get
            ' _headerInvoiceCopyTextBox backs txtContent2, txtDemoText2 and txtHeaderNote2.
            Return _headerInvoiceCopyTextBox
        End Get
    End Property

    Friend ReadOnly Property txtCurrentDue As System.Windows.Forms.ComboBox
        Get
            Return txtRemainPayment
        End Get
    End Property

    Friend ReadOnly Property txtCustomerTaxCode As System.Windows.Forms.TextBox
        Get
            ' The customer tax id box is reached only through this name.
            Return _customerTaxIdTextBox
        End Get
    End Property

    Friend ReadOnly Property txtDefaultValue As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property txtDemoText1 As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    Friend ReadOnly Property txtDemoText2 As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceCopyTextBox
        End Get
    End Property

    Friend ReadOnly Property txtEmployeeName As System.Windows.Forms.TextBox
        Get
            Return _employeeNameTextBox
        End Get
    End Property

    Friend ReadOnly Property txtFirstReference As System.Windows.Forms.TextBox
        Get
            ' _referenceDocTextBox backs txtFirstReference, txtINV_REF_NUM and txtReferenceNo;
            ' txtSecondReference returns the separate txtReference2.
            Return _referenceDocTextBox
        End Get
    End Property

    Friend ReadOnly Property txtFreightAmount As System.Windows.Forms.TextBox
        Get
            ' txtFreight is reached only through this name.
            Return txtFreight
        End Get
    End Property

    Friend ReadOnly Property txtHeaderNote1 As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    Friend ReadOnly Property txtHeaderNote2 As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceCopyTextBox
        End Get
    End Property

    Friend ReadOnly Property txtINV_DISCOUNT As System.Windows.Forms.TextBox
        Get
            ' _discountTextBox is also returned by txtValorDescuento.
            Return _discountTextBox
        End Get
    End Property

    Friend ReadOnly Property txtINV_REF_NUM As System.Windows.Forms.TextBox
        Get
            Return _referenceDocTextBox
        End Get
    End Property

    Friend ReadOnly Property txtINV_TOTAL As System.Windows.Forms.TextBox
        Get
            Return _grandTotalTextBox
        End Get
    End Property

    Friend ReadOnly Property txtInvoiceAmount As System.Windows.Forms.TextBox
        Get
            Return _grandTotalTextBox
        End Get
    End Property

    Friend ReadOnly Property txtLineAmount As System.Windows.Forms.TextBox
        Get
            ' The line amount box txtAmount is separate from the grand and net total boxes.
            Return txtAmount
        End Get
    End Property

    Friend ReadOnly Property txtMaskText As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property txtNetAmount As System.Windows.Forms.TextBox
        Get
            ' _netTotalTextBox is reached only through this name.
            Return _netTotalTextBox
        End Get
    End Property

    Friend ReadOnly Property txtNumeroCuenta As System.Windows.Forms.TextBox
        Get
            Return txtBankAccountNo
        End Get
    End Property

    Friend ReadOnly Property txtNumeroDocumento As System.Windows.Forms.TextBox
        Get
            Return _invoiceIdTextBox
        End Get
    End Property

    Friend ReadOnly Property txtObservacion As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    Friend ReadOnly Property txtOtrosValores As System.Windows.Forms.TextBox
        Get
            ' txtAdditionsValue is reached only through this name.
            Return txtAdditionsValue
        End Get
    End Property

    Friend ReadOnly Property txtPayableAccount As System.Windows.Forms.TextBox
        Get
            Return txtBankAccountNo
        End Get
    End Property

    Friend ReadOnly Property txtPaymentTerms As System.Windows.Forms.TextBox
        Get
            Return _conditionTextBox
        End Get
    End Property

    Friend ReadOnly Property txtPorcentaje As System.Windows.Forms.TextBox
        Get
            ' _vatRateTextBox is also returned by txtVatPercent; the VAT amount itself is the
            ' separate _vatTextBox behind txtVat.
            Return _vatRateTextBox
        End Get
    End Property

    Friend ReadOnly Property txtPreviousPaid As System.Windows.Forms.TextBox
        Get
            ' _signMoneyTextBox is reached only through this name.
            Return _signMoneyTextBox
        End Get
    End Property

    Friend ReadOnly Property txtReceiptCaption As System.Windows.Forms.TextBox
        Get
            Return _headerBillOneTextBox
        End Get
    End Property

    Friend ReadOnly Property txtReceivedAmount As System.Windows.Forms.TextBox
        Get
            Return txtAmountPaid
        End Get
    End Property

    Friend ReadOnly Property txtReceivedFrom As System.Windows.Forms.TextBox
        Get
            Return _customerNameTextBox
        End Get
    End Property

    Friend ReadOnly Property txtReferenceNo As System.Windows.Forms.TextBox
        Get
            Return _referenceDocTextBox
        End Get
    End Property

    Friend ReadOnly Property txtRemarksEntry As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    Friend ReadOnly Property txtRetencion As System.Windows.Forms.TextBox
        Get
            ' txtWithholdingAmount also answers to txtTaxWithheld; the second tax amount is
            ' txtOtherTaxAmount, returned by txtTax2Value.
            Return txtWithholdingAmount
        End Get
    End Property

    Friend ReadOnly Property txtSecondReference As System.Windows.Forms.TextBox
        Get
            Return txtReference2
        End Get
    End Property

    Friend ReadOnly Property txtShipToAddress As System.Windows.Forms.TextBox
        Get
            ' The customer address box here is separate from _addressTextBox behind TextAddress.
            Return _customerAddressTextBox
        End Get
    End Property

    Friend ReadOnly Property txtTax2Value As System.Windows.Forms.TextBox
        Get
            Return txtOtherTaxAmount
        End Get
    End Property

    Friend ReadOnly Property txtTaxWithheld As System.Windows.Forms.TextBox
        Get
            Return txtWithholdingAmount
        End Get
    End Property

    Friend ReadOnly Property txtTextoSinValores As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property txtTotalInWords As System.Windows.Forms.TextBox
        Get
            Return txtAmountInWords
        End Get
    End Property

    Friend ReadOnly Property txtTowards As System.Windows.Forms.TextBox
        Get
            ' txtPurpose is reached only through this name.
            Return txtPurpose
        End Get
    End Property

    Friend ReadOnly Property txtTypeNumber As System.Windows.Forms.TextBox
        Get
            Return _bankRefTextBox
        End Get
    End Property

    Friend ReadOnly Property txtValorDescuento As System.Windows.Forms.TextBox
        Get
            Return _discountTextBox
        End Get
    End Property

    Friend ReadOnly Property txtVat As System.Windows.Forms.TextBox
        Get
            Return _vatTextBox
        End Get
    End Property

    Friend ReadOnly Property txtVATNote As System.Windows.Forms.TextBox
        Get
            Return _headerBillOneTextBox
        End Get
    End Property

    Friend ReadOnly Property txtVatPercent As System.Windows.Forms.TextBox
        Get
            Return _vatRateTextBox
        End Get
    End Property

    Friend ReadOnly Property txtZeroAmount As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    Friend ReadOnly Property UseListedAmount As System.Windows.Forms.CheckBox
        Get
            ' chkUseListedAmount is reached only through this name.
            Return chkUseListedAmount
        End Get
    End Property

    ''' <summary>
    ''' The invoice as the document printed (ReportContext Current) under the names the receipts read
    ''' it by: its lines, which bound the receipts' detail rows, its paper size, title, company,
    ''' customer, header text and paid state. Public, as the receipts reach them late-bound.
    ''' </summary>
    Public ReadOnly Property RowsPerPage As System.Windows.Forms.DataGridView
        Get
            ' Each of these Public members hands back the live grid, not a number, so a caller
            ' that wants a count takes it from the grid's Rows; RowsPerPage, PageCount, Value,
            ' SourceIndex and RowLimit all return the same instance.
            Return _dataGridView
        End Get
    End Property

    Public ReadOnly Property PageCount As System.Windows.Forms.DataGridView
        Get
            Return _dataGridView
        End Get
    End Property

    Public ReadOnly Property Value As System.Windows.Forms.DataGridView
        Get
            Return _dataGridView
        End Get
    End Property

    Public ReadOnly Property SourceIndex As System.Windows.Forms.DataGridView
        Get
            Return _dataGridView
        End Get
    End Property

    Public ReadOnly Property RowLimit As System.Windows.Forms.DataGridView
        Get
            Return _dataGridView
        End Get
    End Property

    Public Function GetSessionId() As System.Windows.Forms.DataGridView
        ' This is a method rather than a property, yet it returns the same grid as the properties
        ' above it, so a change made to the grid through it shows through all of those names.
        Return _dataGridView
    End Function

    Public ReadOnly Property PaperSize As System.Windows.Forms.ComboBox
        Get
            ' This is the paper size box again, exposed as PaperSize, PaperFormat, PageFormat and
            ' PaperOption and typed ComboBox; PaperType gives only its selected index.
            Return _paperSizeComboBox
        End Get
    End Property

    Public ReadOnly Property PaperFormat As System.Windows.Forms.ComboBox
        Get
            Return _paperSizeComboBox
        End Get
    End Property

    Public ReadOnly Property PageFormat As System.Windows.Forms.ComboBox
        Get
            Return _paperSizeComboBox
        End Get
    End Property

    Public ReadOnly Property PaperOption As System.Windows.Forms.ComboBox
        Get
            Return _paperSizeComboBox
        End Get
    End Property

    Public ReadOnly Property Caption As System.Windows.Forms.Label
        Get
            ' Caption and CaptionValue both return the Label lblDocumentTitle, so a caller reads
            ' or sets its Text, not that of a text box.
            Return lblDocumentTitle
        End Get
    End Property

    Public ReadOnly Property CaptionValue As System.Windows.Forms.Label
        Get
            Return lblDocumentTitle
        End Get
    End Property

    Public ReadOnly Property CompanyName As System.Windows.Forms.TextBox
        Get
            ' txtCompanyName is reached only through this name.
            Return txtCompanyName
        End Get
    End Property

    Public ReadOnly Property CustomerName As System.Windows.Forms.TextBox
        Get
            ' This is the same customer name box as LookUpCustomer, TextReceivedFrom and
            ' txtReceivedFrom.
            Return _customerNameTextBox
        End Get
    End Property

    Public ReadOnly Property ReceiptText As System.Windows.Forms.TextBox
        Get
            Return _headerBillOneTextBox
        End Get
    End Property

    Public ReadOnly Property TxtNature As System.Windows.Forms.TextBox
        Get
            Return txtConcept
        End Get
    End Property

    Public ReadOnly Property ChkPaid As System.Windows.Forms.CheckBox
        Get
            ' _paidStatusCheckBox is also returned by IsIssued, so ChkPaid and IsIssued report one
            ' paid state.
            Return _paidStatusCheckBox
        End Get
    End Property
End Class
