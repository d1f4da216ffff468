' The invoice window's controls under the names that the tax receipts (arReceiptTaxA401 to
' arReceiptTaxA410) read them by: each name returns the window's own control of that meaning.
Partial Public Class frmInvoiceDetail
    ''' <summary>
    ''' The window itself, as the receipts reach it through its default instance.
    ''' </summary>
    Friend ReadOnly Property InstancePtr As frmInvoiceDetail
        Get
            ' Returns the very object the property is read on, with no new window and no copy.
            Return Me
        End Get
    End Property

    ''' <summary>
    ''' The only alias of the bank combo; readers get the ComboBox itself and see its selection at
    ''' the time they read it.
    ''' </summary>
    Friend ReadOnly Property cboBank As System.Windows.Forms.ComboBox
        Get
            Return _bankComboBox
        End Get
    End Property

    ''' <summary>
    ''' cboCustomer and cmbClients both return cbCustomers, so a change made through either name is
    ''' seen by the other.
    ''' </summary>
    Friend ReadOnly Property cboCustomer As System.Windows.Forms.ComboBox
        Get
            Return cbCustomers
        End Get
    End Property

    ''' <summary>
    ''' cmbInvoiceType stands behind six names here (cboDocType, cboDocumentType, cboReceiptType,
    ''' CboType, cmbDocumentType, DocumentType), so replacing that control changes all of them at
    ''' once.
    ''' </summary>
    Friend ReadOnly Property cboDocType As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    ''' <summary>
    ''' The same combo as cboDocType.
    ''' </summary>
    Friend ReadOnly Property cboDocumentType As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    ''' <summary>
    ''' cboModel and cboPrintMode share the print format combo.
    ''' </summary>
    Friend ReadOnly Property cboModel As System.Windows.Forms.ComboBox
        Get
            Return _printFormatComboBox
        End Get
    End Property

    ''' <summary>
    ''' The paper size combo is also returned by cbStampPosition and CmbPrinterType, and
    ''' Configurations.Paper.getPageType reads its SelectedIndex, so reordering its items changes
    ''' what all of these report.
    ''' </summary>
    Friend ReadOnly Property cboPaperSize As System.Windows.Forms.ComboBox
        Get
            Return _paperSizeComboBox
        End Get
    End Property

    ''' <summary>
    ''' cboPaymentMethod, cboPaymentMode and txtPaymentMethod all return one pay method combo.
    ''' </summary>
    Friend ReadOnly Property cboPaymentMethod As System.Windows.Forms.ComboBox
        Get
            Return _payMethodComboBox
        End Get
    End Property

    ''' <summary>
    ''' The same combo as cboPaymentMethod.
    ''' </summary>
    Friend ReadOnly Property cboPaymentMode As System.Windows.Forms.ComboBox
        Get
            Return _payMethodComboBox
        End Get
    End Property

    ''' <summary>
    ''' Public, unlike most names here, so code outside the assembly can reach the payment type
    ''' combo through it.
    ''' </summary>
    Public ReadOnly Property cboPaymentType As System.Windows.Forms.ComboBox
        Get
            Return _paymentTypeComboBox
        End Get
    End Property

    ''' <summary>
    ''' The same combo as cboModel.
    ''' </summary>
    Friend ReadOnly Property cboPrintMode As System.Windows.Forms.ComboBox
        Get
            Return _printFormatComboBox
        End Get
    End Property

    ''' <summary>
    ''' Another name for cmbInvoiceType.
    ''' </summary>
    Friend ReadOnly Property cboReceiptType As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    ''' <summary>
    ''' The only name for the tax type combo.
    ''' </summary>
    Friend ReadOnly Property cboTaxType As System.Windows.Forms.ComboBox
        Get
            Return _taxTypeComboBox
        End Get
    End Property

    ''' <summary>
    ''' Public like cboPaymentType, and the same combo as cboDocType.
    ''' </summary>
    Public ReadOnly Property CboType As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    ''' <summary>
    ''' Returns the paper size combo rather than a control of its own, so its SelectedIndex is the
    ''' one getPageType reports.
    ''' </summary>
    Friend ReadOnly Property cbStampPosition As System.Windows.Forms.ComboBox
        Get
            Return _paperSizeComboBox
        End Get
    End Property

    ''' <summary>
    ''' The print description box backs six names here: chkAddNotes, chkAppendDetails,
    ''' chkAppendNotes, ChkDetalleAdicional, chkShowExtraDescription and chkShowNotes all read its
    ''' one Checked state.
    ''' </summary>
    Friend ReadOnly Property chkAddNotes As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintDescription
        End Get
    End Property

    ''' <summary>
    ''' chkAlternateTitle and chkOriginal share the header bill check box.
    ''' </summary>
    Friend ReadOnly Property chkAlternateTitle As System.Windows.Forms.CheckBox
        Get
            Return _headerBillOneCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkAddNotes.
    ''' </summary>
    Friend ReadOnly Property chkAppendDetails As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintDescription
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkAddNotes.
    ''' </summary>
    Friend ReadOnly Property chkAppendNotes As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintDescription
        End Get
    End Property

    ''' <summary>
    ''' chkCompanyLogo, chkPrintLogo and chkShowLogo all read the show logo box.
    ''' </summary>
    Friend ReadOnly Property chkCompanyLogo As System.Windows.Forms.CheckBox
        Get
            Return _showLogoCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The only alias of chkShowDeliveryDate; the delivery date itself is read through
    ''' dtpDeliveryDate.
    ''' </summary>
    Friend ReadOnly Property chkDeliveryDate As System.Windows.Forms.CheckBox
        Get
            Return chkShowDeliveryDate
        End Get
    End Property

    ''' <summary>
    ''' chkDetailed, chkShowDetail and HasDetail all return _chkShowDetail.
    ''' </summary>
    Friend ReadOnly Property chkDetailed As System.Windows.Forms.CheckBox
        Get
            Return _chkShowDetail
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkAddNotes.
    ''' </summary>
    Friend ReadOnly Property ChkDetalleAdicional As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintDescription
        End Get
    End Property

    ''' <summary>
    ''' chkDueDate and chkShowDueDate share the due date check box, which is separate from the due
    ''' date DateEdit.
    ''' </summary>
    Friend ReadOnly Property chkDueDate As System.Windows.Forms.CheckBox
        Get
            Return _dateDueCheckBox
        End Get
    End Property

    ''' <summary>
    ''' chkJoinNames and chkShowCopyName share chkShowNameCopy.
    ''' </summary>
    Friend ReadOnly Property chkJoinNames As System.Windows.Forms.CheckBox
        Get
            Return chkShowNameCopy
        End Get
    End Property

    ''' <summary>
    ''' Typed as a RadioButton despite the chk prefix; optTaxAmount and rbTaxValue return the same
    ''' radio.
    ''' </summary>
    Friend ReadOnly Property ChkMontoIva As System.Windows.Forms.RadioButton
        Get
            Return rbVatValue
        End Get
    End Property

    ''' <summary>
    ''' ChkMostrarMontos, chkPrintAmounts and chkShowAmounts read the print money box.
    ''' </summary>
    Friend ReadOnly Property ChkMostrarMontos As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintMoney
        End Get
    End Property

    ''' <summary>
    ''' The print remark box backs chkObservation, chkPrintComments, ChkRemark, chkShowRemarks and
    ''' HasRemark.
    ''' </summary>
    Friend ReadOnly Property chkObservation As System.Windows.Forms.CheckBox
        Get
            Return _printRemarkCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkAlternateTitle.
    ''' </summary>
    Friend ReadOnly Property chkOriginal As System.Windows.Forms.CheckBox
        Get
            Return _headerBillOneCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as ChkMostrarMontos.
    ''' </summary>
    Friend ReadOnly Property chkPrintAmounts As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintMoney
        End Get
    End Property

    ''' <summary>
    ''' chkPrintBarcode and chkShowBarcode share the print barcode box.
    ''' </summary>
    Friend ReadOnly Property chkPrintBarcode As System.Windows.Forms.CheckBox
        Get
            Return _printBarcodeCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkObservation.
    ''' </summary>
    Friend ReadOnly Property chkPrintComments As System.Windows.Forms.CheckBox
        Get
            Return _printRemarkCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The invoice date check box stands behind six names: chkPrintDate, chkShowDate,
    ''' chkShowDocDate, chkShowDocumentDate, chkShowIssueDate and chkShowReceiptDate.
    ''' </summary>
    Friend ReadOnly Property chkPrintDate As System.Windows.Forms.CheckBox
        Get
            Return _dateInvoiceCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkCompanyLogo.
    ''' </summary>
    Friend ReadOnly Property chkPrintLogo As System.Windows.Forms.CheckBox
        Get
            Return _showLogoCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkObservation.
    ''' </summary>
    Friend ReadOnly Property ChkRemark As System.Windows.Forms.CheckBox
        Get
            Return _printRemarkCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as ChkMostrarMontos.
    ''' </summary>
    Friend ReadOnly Property chkShowAmounts As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintMoney
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkPrintBarcode.
    ''' </summary>
    Friend ReadOnly Property chkShowBarcode As System.Windows.Forms.CheckBox
        Get
            Return _printBarcodeCheckBox
        End Get
    End Property

    ''' <summary>
    ''' chkShowClient, chkShowClientName and chkShowName all return chkShowCustomer.
    ''' </summary>
    Friend ReadOnly Property chkShowClient As System.Windows.Forms.CheckBox
        Get
            Return chkShowCustomer
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkShowClient.
    ''' </summary>
    Friend ReadOnly Property chkShowClientName As System.Windows.Forms.CheckBox
        Get
            Return chkShowCustomer
        End Get
    End Property

    ''' <summary>
    ''' chkShowCode, chkShowItemCode and chkShowNumber share the show id box.
    ''' </summary>
    Friend ReadOnly Property chkShowCode As System.Windows.Forms.CheckBox
        Get
            Return _showIdCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkJoinNames.
    ''' </summary>
    Friend ReadOnly Property chkShowCopyName As System.Windows.Forms.CheckBox
        Get
            Return chkShowNameCopy
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkPrintDate.
    ''' </summary>
    Friend ReadOnly Property chkShowDate As System.Windows.Forms.CheckBox
        Get
            Return _dateInvoiceCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkDetailed.
    ''' </summary>
    Friend ReadOnly Property chkShowDetail As System.Windows.Forms.CheckBox
        Get
            Return _chkShowDetail
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkPrintDate.
    ''' </summary>
    Friend ReadOnly Property chkShowDocDate As System.Windows.Forms.CheckBox
        Get
            Return _dateInvoiceCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkPrintDate.
    ''' </summary>
    Friend ReadOnly Property chkShowDocumentDate As System.Windows.Forms.CheckBox
        Get
            Return _dateInvoiceCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkDueDate.
    ''' </summary>
    Friend ReadOnly Property chkShowDueDate As System.Windows.Forms.CheckBox
        Get
            Return _dateDueCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkAddNotes.
    ''' </summary>
    Friend ReadOnly Property chkShowExtraDescription As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintDescription
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkPrintDate.
    ''' </summary>
    Friend ReadOnly Property chkShowIssueDate As System.Windows.Forms.CheckBox
        Get
            Return _dateInvoiceCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The only alias of chkShowTime; the time picker itself is read through dtpIssueTime.
    ''' </summary>
    Friend ReadOnly Property chkShowIssueTime As System.Windows.Forms.CheckBox
        Get
            Return chkShowTime
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkShowCode.
    ''' </summary>
    Friend ReadOnly Property chkShowItemCode As System.Windows.Forms.CheckBox
        Get
            Return _showIdCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkCompanyLogo.
    ''' </summary>
    Friend ReadOnly Property chkShowLogo As System.Windows.Forms.CheckBox
        Get
            Return _showLogoCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkShowClient.
    ''' </summary>
    Friend ReadOnly Property chkShowName As System.Windows.Forms.CheckBox
        Get
            Return chkShowCustomer
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkAddNotes.
    ''' </summary>
    Friend ReadOnly Property chkShowNotes As System.Windows.Forms.CheckBox
        Get
            Return _chkPrintDescription
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkShowCode.
    ''' </summary>
    Friend ReadOnly Property chkShowNumber As System.Windows.Forms.CheckBox
        Get
            Return _showIdCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkPrintDate.
    ''' </summary>
    Friend ReadOnly Property chkShowReceiptDate As System.Windows.Forms.CheckBox
        Get
            Return _dateInvoiceCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkObservation.
    ''' </summary>
    Friend ReadOnly Property chkShowRemarks As System.Windows.Forms.CheckBox
        Get
            Return _printRemarkCheckBox
        End Get
    End Property

    ''' <summary>
    ''' chkVat and the cover page's chkSalesTax both return chkTaxInvoice, so they share one Checked
    ''' state.
    ''' </summary>
    Friend ReadOnly Property chkVat As System.Windows.Forms.CheckBox
        Get
            Return chkTaxInvoice
        End Get
    End Property

    ''' <summary>
    ''' Typed as a TextBox despite the cmb prefix, so readers get the employee name text with no
    ''' list or selection; txtSellerName returns the same box.
    ''' </summary>
    Friend ReadOnly Property cmbCashier As System.Windows.Forms.TextBox
        Get
            Return _employeeNameTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same combo as cboCustomer.
    ''' </summary>
    Friend ReadOnly Property cmbClients As System.Windows.Forms.ComboBox
        Get
            Return cbCustomers
        End Get
    End Property

    ''' <summary>
    ''' cmbCurrency, CurrencyCode and txtCurrencyDesc all return the currency combo, so the last two
    ''' also give a ComboBox rather than a string.
    ''' </summary>
    Friend ReadOnly Property cmbCurrency As System.Windows.Forms.ComboBox
        Get
            Return cbCurrency
        End Get
    End Property

    ''' <summary>
    ''' Another name for cmbInvoiceType.
    ''' </summary>
    Friend ReadOnly Property cmbDocumentType As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    ''' <summary>
    ''' The same paper size combo as cboPaperSize, so it shares getPageType's index.
    ''' </summary>
    Friend ReadOnly Property CmbPrinterType As System.Windows.Forms.ComboBox
        Get
            Return _paperSizeComboBox
        End Get
    End Property

    ''' <summary>
    ''' The same combo as cmbCurrency.
    ''' </summary>
    Friend ReadOnly Property CurrencyCode As System.Windows.Forms.ComboBox
        Get
            Return cbCurrency
        End Get
    End Property

    ''' <summary>
    ''' dgvDetail, dgvDetails, DgvDetalle and dgvItems all return the invoice grid that the save
    ''' walks row by row and the move buttons reorder, so the line order the receipts see follows
    ''' those moves.
    ''' </summary>
    Friend ReadOnly Property dgvDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return _dataGridView
        End Get
    End Property

    ''' <summary>
    ''' The same grid as dgvDetail.
    ''' </summary>
    Friend ReadOnly Property dgvDetails As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return _dataGridView
        End Get
    End Property

    ''' <summary>
    ''' The same grid as dgvDetail.
    ''' </summary>
    Friend ReadOnly Property DgvDetalle As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return _dataGridView
        End Get
    End Property

    ''' <summary>
    ''' The same grid as dgvDetail.
    ''' </summary>
    Friend ReadOnly Property dgvItems As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return _dataGridView
        End Get
    End Property

    ''' <summary>
    ''' Another name for cmbInvoiceType.
    ''' </summary>
    Friend ReadOnly Property DocumentType As System.Windows.Forms.ComboBox
        Get
            Return cmbInvoiceType
        End Get
    End Property

    ''' <summary>
    ''' dtDueDate, dtpDueDate and the cover page's txtDueDate return the due date DateEdit.
    ''' </summary>
    Friend ReadOnly Property dtDueDate As DevExpress.XtraEditors.DateEdit
        Get
            Return _dateDuePicker
        End Get
    End Property

    ''' <summary>
    ''' The invoice date DateEdit backs dtIssueDate, dtpDate, dtpDocDate, dtpDocumentDate,
    ''' dtpIssueDate and dtpReceiptDate; the save writes its DateTime as InvoiceDate, so the
    ''' receipts and the stored row read one value.
    ''' </summary>
    Friend ReadOnly Property dtIssueDate As DevExpress.XtraEditors.DateEdit
        Get
            Return _dateInvoicePicker
        End Get
    End Property

    ''' <summary>
    ''' The same DateEdit as dtIssueDate.
    ''' </summary>
    Friend ReadOnly Property dtpDate As DevExpress.XtraEditors.DateEdit
        Get
            Return _dateInvoicePicker
        End Get
    End Property

    ''' <summary>
    ''' A WinForms DateTimePicker rather than a DateEdit like the invoice and due dates, so readers
    ''' take its Value.
    ''' </summary>
    Friend ReadOnly Property dtpDeliveryDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtpShipDate
        End Get
    End Property

    ''' <summary>
    ''' The same DateEdit as dtIssueDate.
    ''' </summary>
    Friend ReadOnly Property dtpDocDate As DevExpress.XtraEditors.DateEdit
        Get
            Return _dateInvoicePicker
        End Get
    End Property

    ''' <summary>
    ''' The same DateEdit as dtIssueDate.
    ''' </summary>
    Friend ReadOnly Property dtpDocumentDate As DevExpress.XtraEditors.DateEdit
        Get
            Return _dateInvoicePicker
        End Get
    End Property

    ''' <summary>
    ''' The same DateEdit as dtDueDate.
    ''' </summary>
    Friend ReadOnly Property dtpDueDate As DevExpress.XtraEditors.DateEdit
        Get
            Return _dateDuePicker
        End Get
    End Property

    ''' <summary>
    ''' The same DateEdit as dtIssueDate.
    ''' </summary>
    Friend ReadOnly Property dtpIssueDate As DevExpress.XtraEditors.DateEdit
        Get
            Return _dateInvoicePicker
        End Get
    End Property

    ''' <summary>
    ''' Returns dtpTime, a DateTimePicker separate from the invoice date, so the date and the time
    ''' come from two controls.
    ''' </summary>
    Friend ReadOnly Property dtpIssueTime As System.Windows.Forms.DateTimePicker
        Get
            Return dtpTime
        End Get
    End Property

    ''' <summary>
    ''' The paid date picker, a WinForms DateTimePicker, is reached only through this name.
    ''' </summary>
    Friend ReadOnly Property dtpPaymentDate As System.Windows.Forms.DateTimePicker
        Get
            Return _datePaidPicker
        End Get
    End Property

    ''' <summary>
    ''' The same DateEdit as dtIssueDate.
    ''' </summary>
    Friend ReadOnly Property dtpReceiptDate As DevExpress.XtraEditors.DateEdit
        Get
            Return _dateInvoicePicker
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkDetailed.
    ''' </summary>
    Friend ReadOnly Property HasDetail As System.Windows.Forms.CheckBox
        Get
            Return _chkShowDetail
        End Get
    End Property

    ''' <summary>
    ''' The same box as chkObservation.
    ''' </summary>
    Friend ReadOnly Property HasRemark As System.Windows.Forms.CheckBox
        Get
            Return _printRemarkCheckBox
        End Get
    End Property

    ''' <summary>
    ''' Returns the amount-in-words TextBox, not a Label.
    ''' </summary>
    Friend ReadOnly Property lblAmountText As System.Windows.Forms.TextBox
        Get
            Return txtAmountInWords
        End Get
    End Property

    ''' <summary>
    ''' The empty value box backs twelve names here: lblBlank, lblNoPrice, txtBlank, txtBlankValue,
    ''' TxtEmpty, txtEmptyAmount, txtHiddenAmount, txtHiddenValue, txtNoPrice, txtNoPriceText,
    ''' txtPlaceholder and TxtSinMonto, so text set in it shows up under all of them.
    ''' </summary>
    Friend ReadOnly Property lblBlank As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' The same box as lblBlank.
    ''' </summary>
    Friend ReadOnly Property lblNoPrice As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' numCopy and txtPrintCount return the copy ComboBox, so the copy count comes from its text or
    ''' selection, not from a numeric control.
    ''' </summary>
    Friend ReadOnly Property numCopy As System.Windows.Forms.ComboBox
        Get
            Return cboCopy
        End Get
    End Property

    ''' <summary>
    ''' The only alias of the discount baht radio.
    ''' </summary>
    Friend ReadOnly Property optDiscountAmount As System.Windows.Forms.RadioButton
        Get
            Return _discountBahtRadio
        End Get
    End Property

    ''' <summary>
    ''' The same radio as ChkMontoIva.
    ''' </summary>
    Friend ReadOnly Property optTaxAmount As System.Windows.Forms.RadioButton
        Get
            Return rbVatValue
        End Get
    End Property

    ''' <summary>
    ''' optTaxIncluded and optTaxInclusive return a CheckBox despite the opt prefix; both read the
    ''' one VAT include box.
    ''' </summary>
    Friend ReadOnly Property optTaxIncluded As System.Windows.Forms.CheckBox
        Get
            Return _vatIncludeCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as optTaxIncluded.
    ''' </summary>
    Friend ReadOnly Property optTaxInclusive As System.Windows.Forms.CheckBox
        Get
            Return _vatIncludeCheckBox
        End Get
    End Property

    ''' <summary>
    ''' The same radio as ChkMontoIva.
    ''' </summary>
    Friend ReadOnly Property rbTaxValue As System.Windows.Forms.RadioButton
        Get
            Return rbVatValue
        End Get
    End Property

    ''' <summary>
    ''' The only alias of optStoredTax.
    ''' </summary>
    Friend ReadOnly Property rdoTaxFromGrid As System.Windows.Forms.RadioButton
        Get
            Return optStoredTax
        End Get
    End Property

    ''' <summary>
    ''' The address box backs txtAddress, txtAddress1, txtClientAddress and txtStreet, and the save
    ''' writes its text as Address.
    ''' </summary>
    Friend ReadOnly Property txtAddress As System.Windows.Forms.TextBox
        Get
            Return _addressTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtAddress.
    ''' </summary>
    Friend ReadOnly Property txtAddress1 As System.Windows.Forms.TextBox
        Get
            Return _addressTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtAddress2, txtArea and txtClientAddress2 return the amphur box.
    ''' </summary>
    Friend ReadOnly Property txtAddress2 As System.Windows.Forms.TextBox
        Get
            Return _customerAmphurTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtAddress3, txtCity, txtClientCity and the cover page's txtProvince return the province
    ''' box, so the third address line and the city are one text.
    ''' </summary>
    Friend ReadOnly Property txtAddress3 As System.Windows.Forms.TextBox
        Get
            Return _customerProvinceTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtAdvance, TxtDeposit and txtDepositAmount return the sign money box.
    ''' </summary>
    Friend ReadOnly Property txtAdvance As System.Windows.Forms.TextBox
        Get
            Return _signMoneyTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtAddress2.
    ''' </summary>
    Friend ReadOnly Property txtArea As System.Windows.Forms.TextBox
        Get
            Return _customerAmphurTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as lblBlank.
    ''' </summary>
    Friend ReadOnly Property txtBlank As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' The same box as lblBlank.
    ''' </summary>
    Friend ReadOnly Property txtBlankValue As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' The only alias of txtCustomerBranch.
    ''' </summary>
    Friend ReadOnly Property txtBranch As System.Windows.Forms.TextBox
        Get
            Return txtCustomerBranch
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtAddress3.
    ''' </summary>
    Friend ReadOnly Property txtCity As System.Windows.Forms.TextBox
        Get
            Return _customerProvinceTextBox
        End Get
    End Property

    ''' <summary>
    ''' The customer name box backs txtClient, txtClientName, txtCustomer, txtCustomerName and
    ''' txtName, and the save writes its text as CustomerName; the cover page's txtBuyer reads the
    ''' separate full name box.
    ''' </summary>
    Friend ReadOnly Property txtClient As System.Windows.Forms.TextBox
        Get
            Return _customerNameTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtAddress.
    ''' </summary>
    Friend ReadOnly Property txtClientAddress As System.Windows.Forms.TextBox
        Get
            Return _addressTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtAddress2.
    ''' </summary>
    Friend ReadOnly Property txtClientAddress2 As System.Windows.Forms.TextBox
        Get
            Return _customerAmphurTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtAddress3.
    ''' </summary>
    Friend ReadOnly Property txtClientCity As System.Windows.Forms.TextBox
        Get
            Return _customerProvinceTextBox
        End Get
    End Property

    ''' <summary>
    ''' The only alias of txtCountry.
    ''' </summary>
    Friend ReadOnly Property txtClientCountry As System.Windows.Forms.TextBox
        Get
            Return txtCountry
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtClient.
    ''' </summary>
    Friend ReadOnly Property txtClientName As System.Windows.Forms.TextBox
        Get
            Return _customerNameTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtClientZip and txtClientZipCode return _postCodeTextBox, which is not the
    ''' _customerPostCodeTextBox that the cover page's txtPostalCode returns.
    ''' </summary>
    Friend ReadOnly Property txtClientZip As System.Windows.Forms.TextBox
        Get
            Return _postCodeTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtClientZip.
    ''' </summary>
    Friend ReadOnly Property txtClientZipCode As System.Windows.Forms.TextBox
        Get
            Return _postCodeTextBox
        End Get
    End Property

    ''' <summary>
    ''' The remark box backs txtComments, txtNote, txtNotes, txtObservation, TxtRemark, txtRemark1
    ''' and txtRemarks here, plus the cover page's txtMemo, and the save writes its text as Remarks.
    ''' </summary>
    Friend ReadOnly Property txtComments As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    ''' <summary>
    ''' The only alias of txtCompanyName.
    ''' </summary>
    Friend ReadOnly Property txtCompany As System.Windows.Forms.TextBox
        Get
            Return txtCompanyName
        End Get
    End Property

    ''' <summary>
    ''' The only alias of txtAttention.
    ''' </summary>
    Friend ReadOnly Property txtContact As System.Windows.Forms.TextBox
        Get
            Return txtAttention
        End Get
    End Property

    ''' <summary>
    ''' The copy header box backs txtCopyTitle, txtHeaderB, txtSecondPrintText and txtTitleAlt.
    ''' </summary>
    Friend ReadOnly Property txtCopyTitle As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceCopyTextBox
        End Get
    End Property

    ''' <summary>
    ''' Named like a text box but returns the currency ComboBox.
    ''' </summary>
    Friend ReadOnly Property txtCurrencyDesc As System.Windows.Forms.ComboBox
        Get
            Return cbCurrency
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtClient.
    ''' </summary>
    Friend ReadOnly Property txtCustomer As System.Windows.Forms.TextBox
        Get
            Return _customerNameTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtCustomerCode and the cover page's txtAccountNumber both return the customer id box.
    ''' </summary>
    Friend ReadOnly Property txtCustomerCode As System.Windows.Forms.TextBox
        Get
            Return _customerIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtClient.
    ''' </summary>
    Friend ReadOnly Property txtCustomerName As System.Windows.Forms.TextBox
        Get
            Return _customerNameTextBox
        End Get
    End Property

    ''' <summary>
    ''' The invoice header box backs seven names: txtCustomTitle, txtDocTitle, txtDocumentType,
    ''' txtFirstPrintText, txtHeaderA, txtReceiptTitle and txtTitle.
    ''' </summary>
    Friend ReadOnly Property txtCustomTitle As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    ''' <summary>
    ''' The only alias of txtOtherDeduction.
    ''' </summary>
    Friend ReadOnly Property txtDeduction2 As System.Windows.Forms.TextBox
        Get
            Return txtOtherDeduction
        End Get
    End Property

    ''' <summary>
    ''' The only alias of txtWithholdingAmount.
    ''' </summary>
    Friend ReadOnly Property txtDeductionValue As System.Windows.Forms.TextBox
        Get
            Return txtWithholdingAmount
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtAdvance.
    ''' </summary>
    Friend ReadOnly Property TxtDeposit As System.Windows.Forms.TextBox
        Get
            Return _signMoneyTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtAdvance.
    ''' </summary>
    Friend ReadOnly Property txtDepositAmount As System.Windows.Forms.TextBox
        Get
            Return _signMoneyTextBox
        End Get
    End Property

    ''' <summary>
    ''' The only alias of txtConcept.
    ''' </summary>
    Friend ReadOnly Property TxtDescription As System.Windows.Forms.TextBox
        Get
            Return txtConcept
        End Get
    End Property

    ''' <summary>
    ''' txtDetails and txtPaymentDescription return the payment details box.
    ''' </summary>
    Friend ReadOnly Property txtDetails As System.Windows.Forms.TextBox
        Get
            Return txtPaymentDetails
        End Get
    End Property

    ''' <summary>
    ''' TxtDiscount, txtDiscountAmount and txtDiscountValue return the discount amount box; the save
    ''' stores Val of its text, so "12abc" is saved as 12 and empty text as 0.
    ''' </summary>
    Friend ReadOnly Property TxtDiscount As System.Windows.Forms.TextBox
        Get
            Return _discountTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as TxtDiscount.
    ''' </summary>
    Friend ReadOnly Property txtDiscountAmount As System.Windows.Forms.TextBox
        Get
            Return _discountTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtDiscountPercent and txtDiscountRate return the discount percent box, which is separate
    ''' from the discount amount box.
    ''' </summary>
    Friend ReadOnly Property txtDiscountPercent As System.Windows.Forms.TextBox
        Get
            Return _discountPercentTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtDiscountPercent.
    ''' </summary>
    Friend ReadOnly Property txtDiscountRate As System.Windows.Forms.TextBox
        Get
            Return _discountPercentTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as TxtDiscount.
    ''' </summary>
    Friend ReadOnly Property txtDiscountValue As System.Windows.Forms.TextBox
        Get
            Return _discountTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtCustomTitle.
    ''' </summary>
    Friend ReadOnly Property txtDocTitle As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    ''' <summary>
    ''' The invoice id box backs seven names: txtDocumentNo, txtDocumentNumber, txtInvoiceNo,
    ''' txtInvoiceNumber, txtNumber, txtReceiptNo and txtReceiptNumber; the save writes its raw
    ''' text, not Val of it, as InvoiceNo.
    ''' </summary>
    Friend ReadOnly Property txtDocumentNo As System.Windows.Forms.TextBox
        Get
            Return _invoiceIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtDocumentNo.
    ''' </summary>
    Friend ReadOnly Property txtDocumentNumber As System.Windows.Forms.TextBox
        Get
            Return _invoiceIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' Despite the name, this returns the header title TextBox, not the invoice type combo that
    ''' cboDocumentType returns.
    ''' </summary>
    Friend ReadOnly Property txtDocumentType As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as lblBlank.
    ''' </summary>
    Friend ReadOnly Property TxtEmpty As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' The same box as lblBlank.
    ''' </summary>
    Friend ReadOnly Property txtEmptyAmount As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtCustomTitle.
    ''' </summary>
    Friend ReadOnly Property txtFirstPrintText As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    ''' <summary>
    ''' The grand total box backs txtGrandTotal, txtPayableAmount, txtTotal and txtTotalAmount here,
    ''' plus the cover page's lblInvoiceTotal.
    ''' </summary>
    Friend ReadOnly Property txtGrandTotal As System.Windows.Forms.TextBox
        Get
            Return _grandTotalTextBox
        End Get
    End Property

    ''' <summary>
    ''' Returns the net total box, which the save stores as NetTotal.
    ''' </summary>
    Friend ReadOnly Property txtGrossAmount As System.Windows.Forms.TextBox
        Get
            Return _netTotalTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtCustomTitle.
    ''' </summary>
    Friend ReadOnly Property txtHeaderA As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtCopyTitle.
    ''' </summary>
    Friend ReadOnly Property txtHeaderB As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceCopyTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as lblBlank.
    ''' </summary>
    Friend ReadOnly Property txtHiddenAmount As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' The same box as lblBlank.
    ''' </summary>
    Friend ReadOnly Property txtHiddenValue As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtDocumentNo.
    ''' </summary>
    Friend ReadOnly Property txtInvoiceNo As System.Windows.Forms.TextBox
        Get
            Return _invoiceIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtDocumentNo.
    ''' </summary>
    Friend ReadOnly Property txtInvoiceNumber As System.Windows.Forms.TextBox
        Get
            Return _invoiceIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtClient.
    ''' </summary>
    Friend ReadOnly Property txtName As System.Windows.Forms.TextBox
        Get
            Return _customerNameTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as lblBlank.
    ''' </summary>
    Friend ReadOnly Property txtNoPrice As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' The same box as lblBlank.
    ''' </summary>
    Friend ReadOnly Property txtNoPriceText As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtComments.
    ''' </summary>
    Friend ReadOnly Property txtNote As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtComments.
    ''' </summary>
    Friend ReadOnly Property txtNotes As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtDocumentNo.
    ''' </summary>
    Friend ReadOnly Property txtNumber As System.Windows.Forms.TextBox
        Get
            Return _invoiceIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtComments.
    ''' </summary>
    Friend ReadOnly Property txtObservation As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtOrderNo, txtOrderNumber and txtPoNo return the PO number box.
    ''' </summary>
    Friend ReadOnly Property txtOrderNo As System.Windows.Forms.TextBox
        Get
            Return txtPONumber
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtOrderNo.
    ''' </summary>
    Friend ReadOnly Property txtOrderNumber As System.Windows.Forms.TextBox
        Get
            Return txtPONumber
        End Get
    End Property

    ''' <summary>
    ''' txtPaid and the Public TxtPaidAmount return the amount paid box.
    ''' </summary>
    Friend ReadOnly Property txtPaid As System.Windows.Forms.TextBox
        Get
            Return txtAmountPaid
        End Get
    End Property

    ''' <summary>
    ''' Public, so code outside the assembly can reach it; the same box as txtPaid.
    ''' </summary>
    Public ReadOnly Property TxtPaidAmount As System.Windows.Forms.TextBox
        Get
            Return txtAmountPaid
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtGrandTotal, so the payable amount shown is the grand total.
    ''' </summary>
    Friend ReadOnly Property txtPayableAmount As System.Windows.Forms.TextBox
        Get
            Return _grandTotalTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtDetails.
    ''' </summary>
    Friend ReadOnly Property txtPaymentDescription As System.Windows.Forms.TextBox
        Get
            Return txtPaymentDetails
        End Get
    End Property

    ''' <summary>
    ''' Named like a text box but returns the pay method ComboBox that cboPaymentMethod also
    ''' returns.
    ''' </summary>
    Friend ReadOnly Property txtPaymentMethod As System.Windows.Forms.ComboBox
        Get
            Return _payMethodComboBox
        End Get
    End Property

    ''' <summary>
    ''' The only alias of the bank reference box.
    ''' </summary>
    Friend ReadOnly Property txtPaymentReference As System.Windows.Forms.TextBox
        Get
            Return _bankRefTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtPaymentTermsDesc and txtTerms return the condition box, not the pay term combo that the
    ''' cover page's txtNet returns.
    ''' </summary>
    Friend ReadOnly Property txtPaymentTermsDesc As System.Windows.Forms.TextBox
        Get
            Return _conditionTextBox
        End Get
    End Property

    ''' <summary>
    ''' The only alias of the telephone box.
    ''' </summary>
    Friend ReadOnly Property txtPhone As System.Windows.Forms.TextBox
        Get
            Return _telephoneTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as lblBlank.
    ''' </summary>
    Friend ReadOnly Property txtPlaceholder As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtOrderNo.
    ''' </summary>
    Friend ReadOnly Property txtPoNo As System.Windows.Forms.TextBox
        Get
            Return txtPONumber
        End Get
    End Property

    ''' <summary>
    ''' The same copy ComboBox as numCopy.
    ''' </summary>
    Friend ReadOnly Property txtPrintCount As System.Windows.Forms.ComboBox
        Get
            Return cboCopy
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtDocumentNo.
    ''' </summary>
    Friend ReadOnly Property txtReceiptNo As System.Windows.Forms.TextBox
        Get
            Return _invoiceIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtDocumentNo.
    ''' </summary>
    Friend ReadOnly Property txtReceiptNumber As System.Windows.Forms.TextBox
        Get
            Return _invoiceIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtCustomTitle.
    ''' </summary>
    Friend ReadOnly Property txtReceiptTitle As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    ''' <summary>
    ''' Public; txtReference, TxtReferencia and txtRefNo return the reference document box.
    ''' </summary>
    Public ReadOnly Property txtReference As System.Windows.Forms.TextBox
        Get
            Return _referenceDocTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtReference.
    ''' </summary>
    Friend ReadOnly Property TxtReferencia As System.Windows.Forms.TextBox
        Get
            Return _referenceDocTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtReference.
    ''' </summary>
    Friend ReadOnly Property txtRefNo As System.Windows.Forms.TextBox
        Get
            Return _referenceDocTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtComments.
    ''' </summary>
    Friend ReadOnly Property TxtRemark As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtComments.
    ''' </summary>
    Friend ReadOnly Property txtRemark1 As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtComments.
    ''' </summary>
    Friend ReadOnly Property txtRemarks As System.Windows.Forms.TextBox
        Get
            Return _remarkTextBox
        End Get
    End Property

    ''' <summary>
    ''' Returns the round-off box, whose Val the save stores as RoundOff.
    ''' </summary>
    Friend ReadOnly Property txtRounding As System.Windows.Forms.TextBox
        Get
            Return txtRoundOff
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtCopyTitle.
    ''' </summary>
    Friend ReadOnly Property txtSecondPrintText As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceCopyTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as cmbCashier.
    ''' </summary>
    Friend ReadOnly Property txtSellerName As System.Windows.Forms.TextBox
        Get
            Return _employeeNameTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as lblBlank.
    ''' </summary>
    Friend ReadOnly Property TxtSinMonto As System.Windows.Forms.TextBox
        Get
            Return txtEmptyValue
        End Get
    End Property

    ''' <summary>
    ''' The only alias of the stamp duty box.
    ''' </summary>
    Friend ReadOnly Property txtStamp As System.Windows.Forms.TextBox
        Get
            Return txtStampDuty
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtAddress.
    ''' </summary>
    Friend ReadOnly Property txtStreet As System.Windows.Forms.TextBox
        Get
            Return _addressTextBox
        End Get
    End Property

    ''' <summary>
    ''' The VAT box backs txtTax, TxtTax1, txtTaxAmount and txtVatAmount, and the save stores Val of
    ''' its text as Vat.
    ''' </summary>
    Friend ReadOnly Property txtTax As System.Windows.Forms.TextBox
        Get
            Return _vatTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtTax.
    ''' </summary>
    Friend ReadOnly Property TxtTax1 As System.Windows.Forms.TextBox
        Get
            Return _vatTextBox
        End Get
    End Property

    ''' <summary>
    ''' Returns the other tax box, which is separate from the VAT box behind TxtTax1.
    ''' </summary>
    Friend ReadOnly Property TxtTax2Amount As System.Windows.Forms.TextBox
        Get
            Return txtOtherTaxAmount
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtTax.
    ''' </summary>
    Friend ReadOnly Property txtTaxAmount As System.Windows.Forms.TextBox
        Get
            Return _vatTextBox
        End Get
    End Property

    ''' <summary>
    ''' The customer tax id box backs txtTaxId, txtTaxNo, txtTaxNumber and txtVatNo.
    ''' </summary>
    Friend ReadOnly Property txtTaxId As System.Windows.Forms.TextBox
        Get
            Return _customerTaxIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtTaxId.
    ''' </summary>
    Friend ReadOnly Property txtTaxNo As System.Windows.Forms.TextBox
        Get
            Return _customerTaxIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtTaxId.
    ''' </summary>
    Friend ReadOnly Property txtTaxNumber As System.Windows.Forms.TextBox
        Get
            Return _customerTaxIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' txtTaxRate and txtVatRate return the VAT rate box, and the save stores Val of its text as
    ''' VatRate.
    ''' </summary>
    Friend ReadOnly Property txtTaxRate As System.Windows.Forms.TextBox
        Get
            Return _vatRateTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtPaymentTermsDesc.
    ''' </summary>
    Friend ReadOnly Property txtTerms As System.Windows.Forms.TextBox
        Get
            Return _conditionTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtCustomTitle.
    ''' </summary>
    Friend ReadOnly Property txtTitle As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtCopyTitle.
    ''' </summary>
    Friend ReadOnly Property txtTitleAlt As System.Windows.Forms.TextBox
        Get
            Return _headerInvoiceCopyTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtGrandTotal.
    ''' </summary>
    Friend ReadOnly Property txtTotal As System.Windows.Forms.TextBox
        Get
            Return _grandTotalTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtGrandTotal.
    ''' </summary>
    Friend ReadOnly Property txtTotalAmount As System.Windows.Forms.TextBox
        Get
            Return _grandTotalTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtTax.
    ''' </summary>
    Friend ReadOnly Property txtVatAmount As System.Windows.Forms.TextBox
        Get
            Return _vatTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtTaxId.
    ''' </summary>
    Friend ReadOnly Property txtVatNo As System.Windows.Forms.TextBox
        Get
            Return _customerTaxIdTextBox
        End Get
    End Property

    ''' <summary>
    ''' The same box as txtTaxRate.
    ''' </summary>
    Friend ReadOnly Property txtVatRate As System.Windows.Forms.TextBox
        Get
            Return _vatRateTextBox
        End Get
    End Property
End Class

Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The invoice window under the other names that the receipts read it by (see InvoiceDetail).
        ''' </summary>
        Friend ReadOnly Property CurrentForm As Global.BelriRia.frmInvoiceDetail
            Get
                ' All three names go through InvoiceDetail, so each resolves to the My.Forms
                ' default instance, which Visual Basic creates on access when none exists or the
                ' last one was disposed.
                Return InvoiceDetail
            End Get
        End Property

        Friend ReadOnly Property frmInvoiceDetail As Global.BelriRia.frmInvoiceDetail
            Get
                ' The same object as CurrentForm.
                Return InvoiceDetail
            End Get
        End Property

        Friend ReadOnly Property InvoiceForm As Global.BelriRia.frmInvoiceDetail
            Get
                ' The same object as CurrentForm.
                Return InvoiceDetail
            End Get
        End Property
    End Class
End Class

Partial Friend NotInheritable Class Configurations
    Partial Friend NotInheritable Class Paper
        ''' <summary>
        ''' The page type of the printed receipt: the invoice window's paper size (constPageSize).
        ''' </summary>
        Friend Shared ReadOnly Property getPageType As Integer
            Get
                ' Reads SelectedIndex from the default instance only, not from any other open
                ' invoice window; it is -1 when nothing is selected and 2 when the third entry is
                ' chosen.
                Return Global.BelriRia.My.MyProject.Forms.frmInvoiceDetail._paperSizeComboBox.SelectedIndex
            End Get
        End Property
    End Class
End Class
End Namespace
