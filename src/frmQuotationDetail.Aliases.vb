Partial Public Class frmQuotationDetail
    ' The window's controls under the other names that its pieces and the quotation reports use:
    ' each returns the control that the designer creates.

    ' The item grid.
    Friend ReadOnly Property grdQuotationDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            ' Returns the designer's grid field itself, not a wrapper, so rows, columns and
            ' settings changed through this name show on the form's one grid.
            Return dgvData
        End Get
    End Property

    ''' <summary>
    ''' Each grid alias reads dgvData again on every call; while that field is still Nothing, as
    ''' before the designer code has run, every one of them returns Nothing.
    ''' </summary>
    Friend ReadOnly Property dgvItems As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    ''' <summary>
    ''' The property is read-only, so no caller can swap in another grid through this name; only a
    ''' change to the dgvData field itself moves all the grid aliases at once.
    ''' </summary>
    Friend ReadOnly Property grdBatch As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    ''' <summary>
    ''' A handler attached through this name is attached to dgvData, so it fires for edits made
    ''' under any of the other grid names too.
    ''' </summary>
    Friend ReadOnly Property detailGrid As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grdItems As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvItemList As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvItem As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvQuotationItems As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grdData As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            ' Nine aliases up to here, and five more further down, all resolve to dgvData, so a
            ' column added or hidden through one of them is seen under every other.
            Return dgvData
        End Get
    End Property

    ' The discount-as-amount option.
    Friend ReadOnly Property chkFlatDiscount As System.Windows.Forms.RadioButton
        Get
            ' The type is RadioButton, so Checked here is the option's state within its own group;
            ' DiscountAsAmount below reads the same control's Checked.
            Return optDiscountBaht
        End Get
    End Property

    Friend ReadOnly Property chkDiscountAsAmount As System.Windows.Forms.RadioButton
        Get
            Return optDiscountBaht
        End Get
    End Property

    ' The item search box.
    Friend ReadOnly Property txtItemCode As System.Windows.Forms.TextBox
        Get
            ' cmbTo below returns this same box, so text set through either name replaces what the
            ' other shows.
            Return txtSearch
        End Get
    End Property

    ''' <summary>
    ''' Typed as TextBox, so callers get TextBox members under this name and no list of items.
    ''' </summary>
    Friend ReadOnly Property cmbTo As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    ' The order number box, focused once a customer is chosen.
    Friend ReadOnly Property m_frmAutoComplete As System.Windows.Forms.ComboBox
        Get
            ' Returns cmbOrderNo as a ComboBox; sOrderNr below reads this box's Text.
            Return cmbOrderNo
        End Get
    End Property

    ' The quotation number.
    Friend ReadOnly Property txtQuotationNo As System.Windows.Forms.TextBox
        Get
            ' txtQuotationId is returned under five control names here and below, and its Text
            ' under four string properties near the end.
            Return txtQuotationId
        End Get
    End Property

    ' The contact person.
    Friend ReadOnly Property txtContactName As System.Windows.Forms.TextBox
        Get
            ' cmbContact, cboAttention and txtContact return this same box, each typed as TextBox.
            Return txtContactPerson
        End Get
    End Property

    Friend ReadOnly Property cmbContact As System.Windows.Forms.TextBox
        Get
            Return txtContactPerson
        End Get
    End Property

    ' The button that adds items (the product search).
    Friend ReadOnly Property btnAddItem As System.Windows.Forms.Button
        Get
            ' Returns btnSearchProduct; a Click handler added through this name runs on that
            ' button together with any handler it already has.
            Return btnSearchProduct
        End Get
    End Property

    ' The tab control.
    Friend ReadOnly Property tabMain As DevComponents.DotNetBar.SuperTabControl
        Get
            ' tabDataMain is returned under three names; selecting a tab through any of them
            ' changes the one control.
            Return tabDataMain
        End Get
    End Property

    Friend ReadOnly Property tabQuotation As DevComponents.DotNetBar.SuperTabControl
        Get
            Return tabDataMain
        End Get
    End Property

    Friend ReadOnly Property superTabControl As DevComponents.DotNetBar.SuperTabControl
        Get
            Return tabDataMain
        End Get
    End Property

    ' The items tab.
    Friend ReadOnly Property tabItems As DevComponents.DotNetBar.SuperTabItem
        Get
            ' The result is a SuperTabItem from tabDataMain, not the tab control; selecting it
            ' moves that control to this tab.
            Return tabItemData
        End Get
    End Property

    ' The print preview tab.
    Friend ReadOnly Property tabPagePreview As DevComponents.DotNetBar.SuperTabItem
        Get
            Return tabItemPrint
        End Get
    End Property

    ' The customer name.
    Friend ReadOnly Property cboCustomerName As System.Windows.Forms.TextBox
        Get
            ' Typed as TextBox, like txtCustomernm, txtClientName and lblBillToName, which all
            ' return txtCustomerName.
            Return txtCustomerName
        End Get
    End Property

    Friend ReadOnly Property txtCustomernm As System.Windows.Forms.TextBox
        Get
            Return txtCustomerName
        End Get
    End Property

    ' The report viewer.
    Friend ReadOnly Property arvSpreeViewer As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            ' viewer1 is returned under three names, so a document loaded through any of them
            ' replaces what the one viewer shows.
            Return viewer1
        End Get
    End Property

    Friend ReadOnly Property secQuotationDetail As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return viewer1
        End Get
    End Property

    Friend ReadOnly Property ReportViewer As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return viewer1
        End Get
    End Property

    ' The days between quotation date and due date.
    Friend ReadOnly Property lblDayCount As System.Windows.Forms.Label
        Get
            ' A Label: it shows whatever text was last written to lblValidDays, and reading it
            ' here does no date arithmetic.
            Return lblValidDays
        End Get
    End Property

    Friend ReadOnly Property txtDayDifference As System.Windows.Forms.Label
        Get
            Return lblValidDays
        End Get
    End Property

    ' The quotation date.
    Friend ReadOnly Property dtpFromDate As System.Windows.Forms.DateTimePicker
        Get
            ' Returns dtpDateQuotation under five names in all; DocDate below reads this picker's
            ' Text, not its Value.
            Return dtpDateQuotation
        End Get
    End Property

    Friend ReadOnly Property dtQuotationDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateQuotation
        End Get
    End Property

    ' The due (valid till) date.
    Friend ReadOnly Property dtpToDate As System.Windows.Forms.DateTimePicker
        Get
            ' dtpDateDue is returned under five names: dtpToDate, dtValidTill, dteValidity,
            ' dtpValidUntil and dtpValidityDate.
            Return dtpDateDue
        End Get
    End Property

    Friend ReadOnly Property dtValidTill As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateDue
        End Get
    End Property

    ' The save button.
    Friend ReadOnly Property cmdSave As System.Windows.Forms.Button
        Get
            Return btnSave
        End Get
    End Property

    ' The preview (print) button.
    Friend ReadOnly Property cmdPrint As System.Windows.Forms.Button
        Get
            ' btnPreview is returned under both cmdPrint and btnPrint.
            Return btnPreview
        End Get
    End Property

    Friend ReadOnly Property btnPrint As System.Windows.Forms.Button
        Get
            Return btnPreview
        End Get
    End Property

    ' The delete button.
    Friend ReadOnly Property btnDelete As System.Windows.Forms.Button
        Get
            Return DeleteButton
        End Get
    End Property

    ' The quotation status.
    Friend ReadOnly Property cmbStatusid As System.Windows.Forms.ComboBox
        Get
            ' txtStatus below is also typed ComboBox and returns this same cmbQStatus.
            Return cmbQStatus
        End Get
    End Property

    Friend ReadOnly Property txtStatus As System.Windows.Forms.ComboBox
        Get
            Return cmbQStatus
        End Get
    End Property

    ' The total before discount and VAT.
    Friend ReadOnly Property txtSubTotal As System.Windows.Forms.TextBox
        Get
            ' txtNetTotal is returned under six names: txtSubTotal, txtGrossAmount,
            ' txtTotalAmount, txtTotalHT, txtTotHT and txtTotalPrice.
            Return txtNetTotal
        End Get
    End Property

    Friend ReadOnly Property txtGrossAmount As System.Windows.Forms.TextBox
        Get
            Return txtNetTotal
        End Get
    End Property

    ' The VAT rate.
    Friend ReadOnly Property txtTaxPercent As System.Windows.Forms.TextBox
        Get
            ' Returns the text box, not a number, so a caller that needs the rate must parse its
            ' Text; txtTaxPerc returns the same box.
            Return txtVatRate
        End Get
    End Property

    Friend ReadOnly Property txtTaxPerc As System.Windows.Forms.TextBox
        Get
            Return txtVatRate
        End Get
    End Property

    ' The VAT amount.
    Friend ReadOnly Property txtTaxAmount As System.Windows.Forms.TextBox
        Get
            Return txtVat
        End Get
    End Property

    ' The grand total.
    Friend ReadOnly Property txtNetAmount As System.Windows.Forms.TextBox
        Get
            ' txtNetAmount returns txtGrandTotal, not txtNetTotal; txtTotTTC and txtTotalToPay
            ' return the same grand-total box.
            Return txtGrandTotal
        End Get
    End Property

    ' The payment terms.
    Friend ReadOnly Property cmbPaymentTerms As System.Windows.Forms.ComboBox
        Get
            ' cmbPaymentType is returned under three names, all typed ComboBox, even
            ' txtPaymentTerms.
            Return cmbPaymentType
        End Get
    End Property

    ' The remark.
    Friend ReadOnly Property txtInternelRemarks As System.Windows.Forms.TextBox
        Get
            ' txtRemark is returned under three names here and below, and sNote reads its Text.
            Return txtRemark
        End Get
    End Property

    ' The discount rate.
    Friend ReadOnly Property txtDiscountPerc As System.Windows.Forms.TextBox
        Get
            ' txtTauxRemise further down returns this same txtDiscountPercent box.
            Return txtDiscountPercent
        End Get
    End Property

    ' The discount amount.
    Friend ReadOnly Property txtDiscountAmount As System.Windows.Forms.TextBox
        Get
            ' txtMontantRemise further down returns this same txtDiscount box.
            Return txtDiscount
        End Get
    End Property

    ' The item grid, as the quotation reports read it (and the row limit the A401/A402 layouts take from it).
    Friend ReadOnly Property dgvDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property GridItems As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvDetails As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    ''' <summary>
    ''' The value is the grid control itself, not a count, so a caller works out any row limit from
    ''' the grid it gets back.
    ''' </summary>
    Friend ReadOnly Property RowLimit As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    ''' <summary>
    ''' Also the grid, not a number; it behaves exactly like the other dgvData aliases.
    ''' </summary>
    Friend ReadOnly Property intPrintingA4_32LinesVersion As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    ' The paper size, as the A401/A402 layouts read it.
    Friend ReadOnly Property PaperType As System.Windows.Forms.ComboBox
        Get
            ' PaperFormat below gives this box's SelectedIndex as a number.
            Return cmbPaperSize
        End Get
    End Property

    Friend ReadOnly Property CodeTypeTaxSQL As System.Windows.Forms.ComboBox
        Get
            ' Returns cmbPaperSize as well, so reading or changing the selection through this name
            ' acts on the paper-size box.
            Return cmbPaperSize
        End Get
    End Property

    ' The total before discount and VAT, as the reports read it.
    Friend ReadOnly Property txtTotalAmount As System.Windows.Forms.TextBox
        Get
            Return txtNetTotal
        End Get
    End Property

    Friend ReadOnly Property txtTotalHT As System.Windows.Forms.TextBox
        Get
            Return txtNetTotal
        End Get
    End Property

    Friend ReadOnly Property txtTotHT As System.Windows.Forms.TextBox
        Get
            Return txtNetTotal
        End Get
    End Property

    Friend ReadOnly Property txtTotalPrice As System.Windows.Forms.TextBox
        Get
            Return txtNetTotal
        End Get
    End Property

    ' The grand total.
    Friend ReadOnly Property txtTotTTC As System.Windows.Forms.TextBox
        Get
            Return txtGrandTotal
        End Get
    End Property

    Friend ReadOnly Property txtTotalToPay As System.Windows.Forms.TextBox
        Get
            Return txtGrandTotal
        End Get
    End Property

    ' The document type.
    Friend ReadOnly Property cboQuotationType As System.Windows.Forms.ComboBox
        Get
            ' cboDocumentType is returned under two names, and sTitleTypeQuotation reads its Text.
            Return cboDocumentType
        End Get
    End Property

    Friend ReadOnly Property cboDocType As System.Windows.Forms.ComboBox
        Get
            Return cboDocumentType
        End Get
    End Property

    ' The print-remark switch.
    Friend ReadOnly Property chkShowNotes As System.Windows.Forms.CheckBox
        Get
            ' chkPrintRemark is returned under two names; ShowRemarks below reads a different box,
            ' chkPrintDescription, so the two can hold different states.
            Return chkPrintRemark
        End Get
    End Property

    Friend ReadOnly Property chkShowNote As System.Windows.Forms.CheckBox
        Get
            Return chkPrintRemark
        End Get
    End Property

    ' The remark.
    Friend ReadOnly Property txtNotes As System.Windows.Forms.TextBox
        Get
            Return txtRemark
        End Get
    End Property

    Friend ReadOnly Property txtNote As System.Windows.Forms.TextBox
        Get
            Return txtRemark
        End Get
    End Property

    ' The due (valid till) date.
    Friend ReadOnly Property dteValidity As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateDue
        End Get
    End Property

    Friend ReadOnly Property dtpValidUntil As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateDue
        End Get
    End Property

    Friend ReadOnly Property dtpValidityDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateDue
        End Get
    End Property

    ' The quotation number.
    Friend ReadOnly Property txtDocumentNumber As System.Windows.Forms.TextBox
        Get
            Return txtQuotationId
        End Get
    End Property

    Friend ReadOnly Property txtQuoteNo As System.Windows.Forms.TextBox
        Get
            Return txtQuotationId
        End Get
    End Property

    Friend ReadOnly Property txtDocNumber As System.Windows.Forms.TextBox
        Get
            Return txtQuotationId
        End Get
    End Property

    Friend ReadOnly Property txtQuotationNumber As System.Windows.Forms.TextBox
        Get
            Return txtQuotationId
        End Get
    End Property

    ' The customer name.
    Friend ReadOnly Property txtClientName As System.Windows.Forms.TextBox
        Get
            Return txtCustomerName
        End Get
    End Property

    Friend ReadOnly Property lblBillToName As System.Windows.Forms.TextBox
        Get
            ' Typed as TextBox although the name begins with lbl.
            Return txtCustomerName
        End Get
    End Property

    ' The customer address.
    Friend ReadOnly Property txtClientAddress As System.Windows.Forms.TextBox
        Get
            ' sCustomerAddress below reads this same box's Text.
            Return txtAddress
        End Get
    End Property

    ' The customer telephone.
    Friend ReadOnly Property txtClientPhone As System.Windows.Forms.TextBox
        Get
            Return txtTelephone
        End Get
    End Property

    Friend ReadOnly Property txtPhone As System.Windows.Forms.TextBox
        Get
            Return txtTelephone
        End Get
    End Property

    ' The customer fax.
    Friend ReadOnly Property txtFax As System.Windows.Forms.TextBox
        Get
            Return txtFacsimile
        End Get
    End Property

    ' The customer tax number.
    Friend ReadOnly Property txtVatNum As System.Windows.Forms.TextBox
        Get
            ' txtCustomerTaxId is returned under two names, and sCustomerVATNr reads its Text.
            Return txtCustomerTaxId
        End Get
    End Property

    Friend ReadOnly Property txtClientMF As System.Windows.Forms.TextBox
        Get
            Return txtCustomerTaxId
        End Get
    End Property

    ' The contact person.
    Friend ReadOnly Property cboAttention As System.Windows.Forms.TextBox
        Get
            Return txtContactPerson
        End Get
    End Property

    Friend ReadOnly Property txtContact As System.Windows.Forms.TextBox
        Get
            Return txtContactPerson
        End Get
    End Property

    ' The payment terms.
    Friend ReadOnly Property txtPaymentTerms As System.Windows.Forms.ComboBox
        Get
            Return cmbPaymentType
        End Get
    End Property

    Friend ReadOnly Property cmbPayment As System.Windows.Forms.ComboBox
        Get
            Return cmbPaymentType
        End Get
    End Property

    ' The subject (project).
    Friend ReadOnly Property txtProjectName As System.Windows.Forms.TextBox
        Get
            ' sSubject below reads this same box's Text.
            Return txtSubject
        End Get
    End Property

    ' The quotation date.
    Friend ReadOnly Property dtpQuotationDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateQuotation
        End Get
    End Property

    Friend ReadOnly Property dtpDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateQuotation
        End Get
    End Property

    ' The delivery date.
    Friend ReadOnly Property dtpDeliveryDate As System.Windows.Forms.DateTimePicker
        Get
            ' Only this single name returns dtpDateDeliver; chkShowDeliveryDate returns its print
            ' switch.
            Return dtpDateDeliver
        End Get
    End Property

    ' The switch that prints the delivery date.
    Friend ReadOnly Property chkShowDeliveryDate As System.Windows.Forms.CheckBox
        Get
            Return chkShowDateDeliver
        End Get
    End Property

    ' The switch that prints the quotation date.
    Friend ReadOnly Property chkShowQuotationDate As System.Windows.Forms.CheckBox
        Get
            Return chkDateQuotation
        End Get
    End Property

    ' The switch that prints the due date.
    Friend ReadOnly Property chkShowValidUntil As System.Windows.Forms.CheckBox
        Get
            ' chkDateDue is returned under two names.
            Return chkDateDue
        End Get
    End Property

    Friend ReadOnly Property chkShowValidityDate As System.Windows.Forms.CheckBox
        Get
            Return chkDateDue
        End Get
    End Property

    ' The switch that prints the approver's signature.
    Friend ReadOnly Property chkShowSignature As System.Windows.Forms.CheckBox
        Get
            ' chkPrintApprover is returned under two names.
            Return chkPrintApprover
        End Get
    End Property

    Friend ReadOnly Property chkSignature As System.Windows.Forms.CheckBox
        Get
            Return chkPrintApprover
        End Get
    End Property

    ' The switch that prints the logo.
    Friend ReadOnly Property chkPrintLogo As System.Windows.Forms.CheckBox
        Get
            Return chkShowLogo
        End Get
    End Property

    ' The switch that prints the item details.
    Friend ReadOnly Property AppendDetails As System.Windows.Forms.CheckBox
        Get
            ' Returns the check box itself, not its Checked value, so a caller tests Checked on
            ' the result.
            Return chkShowDetail
        End Get
    End Property

    ' The switch that prints the VAT columns.
    Friend ReadOnly Property chkVat As System.Windows.Forms.CheckBox
        Get
            ' chkShowVat is returned under both chkVat and TaxOption.
            Return chkShowVat
        End Get
    End Property

    Friend ReadOnly Property TaxOption As System.Windows.Forms.CheckBox
        Get
            Return chkShowVat
        End Get
    End Property

    ' The salesman.
    Friend ReadOnly Property txtManName As System.Windows.Forms.TextBox
        Get
            ' txtEmployeeName is returned under two names, both typed TextBox.
            Return txtEmployeeName
        End Get
    End Property

    Friend ReadOnly Property cmbRepresentative As System.Windows.Forms.TextBox
        Get
            Return txtEmployeeName
        End Get
    End Property

    ' The conditions.
    Friend ReadOnly Property txtTerms As System.Windows.Forms.TextBox
        Get
            Return txtCondition
        End Get
    End Property

    ' The discount amount and rate.
    Friend ReadOnly Property txtMontantRemise As System.Windows.Forms.TextBox
        Get
            Return txtDiscount
        End Get
    End Property

    Friend ReadOnly Property txtTauxRemise As System.Windows.Forms.TextBox
        Get
            Return txtDiscountPercent
        End Get
    End Property

    ' The advance, the deduction and the amount still due.
    Friend ReadOnly Property txtAcompte As System.Windows.Forms.TextBox
        Get
            ' These three return separate boxes, txtAdvance, txtDeductionAmount and txtAmountDue;
            ' nothing here computes one from another.
            Return txtAdvance
        End Get
    End Property

    Friend ReadOnly Property txtMontantRetenue As System.Windows.Forms.TextBox
        Get
            Return txtDeductionAmount
        End Get
    End Property

    Friend ReadOnly Property txtResteAPayer As System.Windows.Forms.TextBox
        Get
            Return txtAmountDue
        End Get
    End Property

    ' The delivery terms.
    Friend ReadOnly Property txtDelai As System.Windows.Forms.TextBox
        Get
            ' txtDeliveryTerms is returned under both txtDelai and txtDelivery.
            Return txtDeliveryTerms
        End Get
    End Property

    Friend ReadOnly Property txtDelivery As System.Windows.Forms.TextBox
        Get
            Return txtDeliveryTerms
        End Get
    End Property

    ' The days the quotation is valid.
    Friend ReadOnly Property txtValidity As System.Windows.Forms.Label
        Get
            ' The third alias of lblValidDays, after lblDayCount and txtDayDifference.
            Return lblValidDays
        End Get
    End Property

    ' The print switches and the paper size as values.
    Friend ReadOnly Property ShowRemarks As Boolean
        Get
            ' The value is taken at the moment of the call, so a report that reads it twice sees
            ' any change the user made in between.
            Return chkPrintDescription.Checked
        End Get
    End Property

    Friend ReadOnly Property DiscountAsAmount As Boolean
        Get
            ' True only while the option is selected; the same RadioButton is returned by
            ' chkFlatDiscount and chkDiscountAsAmount.
            Return optDiscountBaht.Checked
        End Get
    End Property

    Friend ReadOnly Property ShowWarranty As Boolean
        Get
            ' Reads chkShowWarranty, which no control alias in this class returns.
            Return chkShowWarranty.Checked
        End Get
    End Property

    Friend ReadOnly Property PaperFormat As Integer
        Get
            ' SelectedIndex is zero-based and is -1 when nothing is selected; with the third entry
            ' selected it returns 2, so the number depends on the order of the box's items.
            Return cmbPaperSize.SelectedIndex
        End Get
    End Property

    ' The quotation's values under the names that the A402 layout reads them by.
    Friend ReadOnly Property sSubject As String
        Get
            ' Each string property reads the control's Text on every call rather than keeping a
            ' copy, so it always reflects what is on screen now.
            Return txtSubject.Text
        End Get
    End Property

    Friend ReadOnly Property sOrderNr As String
        Get
            Return cmbOrderNo.Text
        End Get
    End Property

    Friend ReadOnly Property sNote As String
        Get
            Return txtRemark.Text
        End Get
    End Property

    Friend ReadOnly Property sTitleTypeQuotation As String
        Get
            Return cboDocumentType.Text
        End Get
    End Property

    Friend ReadOnly Property sCustomer As String
        Get
            Return txtCustomerName.Text
        End Get
    End Property

    Friend ReadOnly Property sCustomerAddress As String
        Get
            Return txtAddress.Text
        End Get
    End Property

    Friend ReadOnly Property sCustomerCity As String
        Get
            Return txtCity.Text
        End Get
    End Property

    Friend ReadOnly Property sCustomerZip As String
        Get
            Return txtPostal.Text
        End Get
    End Property

    Friend ReadOnly Property sCustomerVATNr As String
        Get
            Return txtCustomerTaxId.Text
        End Get
    End Property

    ''' <summary>
    ''' Typed String: it returns the box's text as typed, an empty string when the box is blank,
    ''' with no conversion to a number.
    ''' </summary>
    Friend ReadOnly Property iIDCustomer As String
        Get
            Return txtCustomerId.Text
        End Get
    End Property

    Friend ReadOnly Property iAutoIncrement As String
        Get
            ' Four properties, iAutoIncrement, sAutoNum, sAutoIncrement and sAutoNumQuot, return
            ' the same txtQuotationId text.
            Return txtQuotationId.Text
        End Get
    End Property

    Friend ReadOnly Property sAutoNum As String
        Get
            Return txtQuotationId.Text
        End Get
    End Property

    Friend ReadOnly Property sAutoIncrement As String
        Get
            Return txtQuotationId.Text
        End Get
    End Property

    Friend ReadOnly Property sAutoNumQuot As String
        Get
            Return txtQuotationId.Text
        End Get
    End Property

    Friend ReadOnly Property DocDate As String
        Get
            ' The picker's Text follows its Format setting, so the string's layout changes if that
            ' format changes, unlike reading Value.
            Return dtpDateQuotation.Text
        End Get
    End Property

    Friend ReadOnly Property PrintDate As String
        Get
            ' Today has no time part, so CStr gives only the date in the current culture's short
            ' date pattern, recomputed on every read.
            Return CStr(Today)
        End Get
    End Property

    ''' <summary>
    ''' The program-wide grid settings under the name the item grid reads them by.
    ''' </summary>
    Private NotInheritable Class Globals
        ''' <summary>
        ''' A Shared ReadOnly field is set once, the first time the class is used, so a later change
        ''' to the system font is not picked up.
        ''' </summary>
        Friend Shared ReadOnly gi_GridFontSize As Single = SystemFonts.DefaultFont.Size
    End Class

    ''' <summary>
    ''' Fills a table from a query: the numbering settings (clsDataBase.SetupFormat).
    ''' </summary>
    Private NotInheritable Class General
        Friend Shared Function FillDt(ByVal db As clsDataBase, ByVal sql As String, ByVal prefix As String, ByVal minus As String, ByVal year As String, ByVal length As String) As DataTable
            ' Passes all five strings unchanged to SetupFormat and returns its table; with db
            ' Nothing the call throws a NullReferenceException.
            Return db.SetupFormat(sql, prefix, minus, year, length)
        End Function
    End Class
End Class
