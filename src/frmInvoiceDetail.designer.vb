Partial Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Private _components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If (disposing AndAlso _components IsNot Nothing) Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents cbCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents cbCustomers As System.Windows.Forms.ComboBox
    Friend WithEvents cbDispatchMode As System.Windows.Forms.ComboBox
    Friend WithEvents cbOrientation As System.Windows.Forms.CheckBox
    Friend WithEvents cbPayTerm As System.Windows.Forms.ComboBox
    Friend WithEvents cbPlaceOfSupply As System.Windows.Forms.ComboBox
    Friend WithEvents cbShowStatus As System.Windows.Forms.CheckBox
    Friend WithEvents cbTransportMode As System.Windows.Forms.ComboBox
    Friend WithEvents cboUnit As System.Windows.Forms.ComboBox
    Friend WithEvents chkAutoCalculate As System.Windows.Forms.CheckBox
    Friend WithEvents chkCash As System.Windows.Forms.CheckBox
    Friend WithEvents chkCommission As System.Windows.Forms.CheckBox
    Friend WithEvents chkConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents chkDiscountAmount As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmailed As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvoiceHideTotal As System.Windows.Forms.CheckBox
    Friend WithEvents chkNumericOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosted As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintShipTo As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrinted As System.Windows.Forms.CheckBox
    Friend WithEvents chkRecurring As System.Windows.Forms.CheckBox
    Friend WithEvents chkReverseCharge As System.Windows.Forms.CheckBox
    Friend WithEvents chkRoundTotals As System.Windows.Forms.CheckBox
    Friend WithEvents chkSearchMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelection As System.Windows.Forms.CheckBox
    Friend WithEvents chkShipFormat As System.Windows.Forms.CheckBox
    Friend WithEvents chkShipTo As System.Windows.Forms.CheckBox
    Friend WithEvents chkShipped As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowColumns As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowCost As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowOriginalQty As System.Windows.Forms.CheckBox
    Friend WithEvents chkSource As System.Windows.Forms.CheckBox
    Friend WithEvents chkTarget As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxExempt As System.Windows.Forms.CheckBox
    Friend WithEvents chkToggleOption As System.Windows.Forms.CheckBox
    Friend WithEvents chkVoid As System.Windows.Forms.CheckBox
    Friend WithEvents cmbInvoiceStatus As System.Windows.Forms.ComboBox
    Friend WithEvents cmbInvoiceType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMaxNumOfCopiesReceipt As System.Windows.Forms.ComboBox
    Friend WithEvents cmbParty As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSalesRep As System.Windows.Forms.ComboBox
    Friend WithEvents cmbShipVia As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTerms As System.Windows.Forms.ComboBox
    Friend WithEvents ctlToggleTarget As System.Windows.Forms.Control
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpShipDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCountryCode As System.Windows.Forms.Label
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents lblDayDifference As System.Windows.Forms.Label
    Friend WithEvents lblDueDays As System.Windows.Forms.Label
    Friend WithEvents pnlAddress As System.Windows.Forms.Panel
    Friend WithEvents pnlFIscalStamp As System.Windows.Forms.Panel
    Friend WithEvents pnlPayment As System.Windows.Forms.Panel
    Friend WithEvents rdoTaxExclusive As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTaxInclusive As System.Windows.Forms.RadioButton
    Friend WithEvents tmrFocus As System.Windows.Forms.Timer
    Friend WithEvents tmrSearch As System.Windows.Forms.Timer
    Friend WithEvents txtAddressLine1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddressLine2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddressLine3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddressLine4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtAttention As System.Windows.Forms.TextBox
    Friend WithEvents txtBank As System.Windows.Forms.TextBox
    Friend WithEvents txtBankAccountNo As System.Windows.Forms.TextBox
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents txtBuyersOdrNo As System.Windows.Forms.TextBox
    Friend WithEvents txtCarrier As System.Windows.Forms.TextBox
    Friend WithEvents txtCheckDetails As System.Windows.Forms.TextBox
    Friend WithEvents txtClass1 As System.Windows.Forms.TextBox
    Friend WithEvents txtClass2 As System.Windows.Forms.TextBox
    Friend WithEvents txtClass3 As System.Windows.Forms.TextBox
    Friend WithEvents txtClass4 As System.Windows.Forms.TextBox
    Friend WithEvents txtClass5 As System.Windows.Forms.TextBox
    Friend WithEvents txtClass6 As System.Windows.Forms.TextBox
    Friend WithEvents txtClassTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditLimit As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditTerm As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerRef As System.Windows.Forms.TextBox
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents txtDeclaration As System.Windows.Forms.TextBox
    Friend WithEvents txtDeliveryNoteNo As System.Windows.Forms.TextBox
    Friend WithEvents txtDestination As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscountT As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscountU As System.Windows.Forms.TextBox
    Friend WithEvents txtDispatchDocNo As System.Windows.Forms.TextBox
    Friend WithEvents txtFOB As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtFooter As System.Windows.Forms.TextBox
    Friend WithEvents txtFreight As System.Windows.Forms.TextBox
    Friend WithEvents txtItemCode As System.Windows.Forms.TextBox
    Friend WithEvents txtLedger As System.Windows.Forms.TextBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtOtherReference As System.Windows.Forms.TextBox
    Friend WithEvents txtPANNo As System.Windows.Forms.TextBox
    Friend WithEvents txtPONumber As System.Windows.Forms.TextBox
    Friend WithEvents txtPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtProductCode As System.Windows.Forms.TextBox
    Friend WithEvents txtRemainPayment As System.Windows.Forms.ComboBox
    Friend WithEvents txtRoundOff As System.Windows.Forms.TextBox
    Friend WithEvents txtSecondAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtSelection As System.Windows.Forms.TextBox
    Friend WithEvents txtShipAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtShipAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtShipAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents txtTermDays As System.Windows.Forms.TextBox
    Friend WithEvents txtTermsOfDelivery As System.Windows.Forms.TextBox
    Friend WithEvents txtTrackingNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtUserField1 As System.Windows.Forms.TextBox
    Friend WithEvents txtUserField2 As System.Windows.Forms.TextBox
    Friend WithEvents txtUserField3 As System.Windows.Forms.TextBox
    Friend WithEvents txtdispatchedThrough As System.Windows.Forms.TextBox
    Friend WithEvents cmbBillType As System.Windows.Forms.ComboBox
    Friend WithEvents FCP As System.Windows.Forms.CheckBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents chkFullAddress As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowBuyerAndNet As System.Windows.Forms.CheckBox
    Friend WithEvents chkPipeSeparator As System.Windows.Forms.CheckBox
    Friend WithEvents txtShipVia As System.Windows.Forms.TextBox
    Friend WithEvents cboCivility As System.Windows.Forms.ComboBox
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents cboCopy As System.Windows.Forms.ComboBox
    Friend WithEvents chkCustomLogo As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsCreditNote As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowCashier As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowDeliveryDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowNameCopy As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowPaymentDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowSerial As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowTaxId As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents CurrencyDigits As System.Windows.Forms.ComboBox
    Friend WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents optStoredTax As System.Windows.Forms.RadioButton
    Friend WithEvents txtAdditionsValue As System.Windows.Forms.TextBox
    Friend WithEvents txtAmountInWords As System.Windows.Forms.TextBox
    Friend WithEvents txtAmountPaid As System.Windows.Forms.TextBox
    Friend WithEvents txtBranchAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtConcept As System.Windows.Forms.TextBox
    Friend WithEvents txtConceptDetail As System.Windows.Forms.TextBox
    Friend WithEvents txtControlNo As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerBranch As System.Windows.Forms.TextBox
    Friend WithEvents txtEmptyValue As System.Windows.Forms.TextBox
    Friend WithEvents txtLoadingPlace As System.Windows.Forms.TextBox
    Friend WithEvents txtMainAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtOtherDeduction As System.Windows.Forms.TextBox
    Friend WithEvents txtOtherTaxAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtPayer As System.Windows.Forms.TextBox
    Friend WithEvents txtPayerId As System.Windows.Forms.TextBox
    Friend WithEvents txtPaymentDetails As System.Windows.Forms.TextBox
    Friend WithEvents txtProfession As System.Windows.Forms.TextBox
    Friend WithEvents txtPurpose As System.Windows.Forms.TextBox
    Friend WithEvents txtRectified As System.Windows.Forms.TextBox
    Friend WithEvents txtReference2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRemark2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSellerCode As System.Windows.Forms.TextBox
    Friend WithEvents txtSeriesCode As System.Windows.Forms.TextBox
    Friend WithEvents txtStampDuty As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxOffice As System.Windows.Forms.TextBox
    Friend WithEvents txtTradeName As System.Windows.Forms.TextBox
    Friend WithEvents txtVatLabel As System.Windows.Forms.TextBox
    Friend WithEvents txtVatLabelAlt As System.Windows.Forms.TextBox
    Friend WithEvents txtVehicle As System.Windows.Forms.TextBox
    Friend WithEvents txtWarehouseName As System.Windows.Forms.TextBox
    Friend WithEvents txtWithholdingAmount As System.Windows.Forms.TextBox
    Friend WithEvents UseLocalLayout As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowPrices As System.Windows.Forms.CheckBox
    Friend WithEvents txtAdvancePaid As System.Windows.Forms.TextBox
    Friend WithEvents dtpChequeDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtChequeNumber As System.Windows.Forms.TextBox
    Friend WithEvents IsLayerMode As System.Windows.Forms.CheckBox
    Friend WithEvents ShowDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents cboBalanceMode As System.Windows.Forms.ComboBox
    Friend WithEvents cboCopyMode As System.Windows.Forms.ComboBox
    Friend WithEvents cboLineItemType As System.Windows.Forms.ComboBox
    Friend WithEvents chkAppendNote As System.Windows.Forms.CheckBox
    Friend WithEvents chkArabic As System.Windows.Forms.CheckBox
    Friend WithEvents chkCheque As System.Windows.Forms.CheckBox
    Friend WithEvents chkCombineDescription As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintDeliveryName As System.Windows.Forms.CheckBox
    Friend WithEvents chkReference As System.Windows.Forms.CheckBox
    Friend WithEvents chkShortLabels As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowBalance As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowBatch As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowChequeDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowClientCopy As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowEmployee As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowPaymentTerms As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowReceiptNumber As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowSignature As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkSmallFormat As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseListedAmount As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Servicio As System.Windows.Forms.CheckBox
    Friend WithEvents lblDocumentTitle As System.Windows.Forms.Label
    Friend WithEvents pnlNarration As System.Windows.Forms.Panel
    Friend WithEvents rbTaxPercent As System.Windows.Forms.RadioButton
    Friend WithEvents rbVatValue As System.Windows.Forms.RadioButton
    Friend WithEvents txtAdjustment As System.Windows.Forms.TextBox
    Friend WithEvents txtCredit As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrency As System.Windows.Forms.TextBox
    Friend WithEvents txtDesignation As System.Windows.Forms.TextBox
    Friend WithEvents txtInsurance As System.Windows.Forms.TextBox
    Friend WithEvents txtLineAmountUnitOfMeasurement As System.Windows.Forms.TextBox
    Friend WithEvents txtQuotationNo As System.Windows.Forms.TextBox
    Friend WithEvents txtREP_EMAIL As System.Windows.Forms.TextBox
    Friend WithEvents txtRegistration As System.Windows.Forms.TextBox
    Friend WithEvents txtRetentionAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtReturns As System.Windows.Forms.TextBox
    Friend WithEvents txtSVC_DETAIL_DESC_ARD As System.Windows.Forms.TextBox
    Friend WithEvents txtSecondTax As System.Windows.Forms.TextBox
    Friend WithEvents txtServiceCode As System.Windows.Forms.TextBox
    Friend WithEvents txtTariffNumber As System.Windows.Forms.TextBox
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_UnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_GrossValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TariffValuePercent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TariffValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_BillAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PrevAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PrevRB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_RemainingQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TaxPercent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TaxableAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_AdditionalTax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TaxAmt As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>Whether a receipt's lines run out of the page; the receipts read it.</summary>
    Friend blnOutofPage As Boolean
    ''' <summary>The receipt settings that the receipts read from the window; each starts at its default.</summary>
    Friend IncludeReference As Boolean
    Friend InvoiceType As Integer
    Friend IsSaved As Boolean
    Friend PaymentMode As Integer
    Friend PreviousBalance As Double
    Friend PrintMode As Integer
    Friend ShowPreviousBalance As Boolean

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me._invoiceTabs = New DevComponents.DotNetBar.SuperTabControl()
        Me._invoicePanelOne = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me._dataTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me._invoicePanelTwo = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me._printTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me._closeButton = New System.Windows.Forms.Button()
        Me._previewButton = New System.Windows.Forms.Button()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me._saveButton = New System.Windows.Forms.Button()
        Me._panelOne = New System.Windows.Forms.Panel()
        Me._groupBoxThree = New System.Windows.Forms.GroupBox()
        Me._labelSeven = New System.Windows.Forms.Label()
        Me._vatRateTextBox = New System.Windows.Forms.TextBox()
        Me._labelTwentyFour = New System.Windows.Forms.Label()
        Me._discountPercentTextBox = New System.Windows.Forms.TextBox()
        Me._labelTwentyThree = New System.Windows.Forms.Label()
        Me._labelTwentyTwo = New System.Windows.Forms.Label()
        Me._labelTwentyOne = New System.Windows.Forms.Label()
        Me._labelTwenty = New System.Windows.Forms.Label()
        Me._netTotalTextBox = New System.Windows.Forms.TextBox()
        Me._vatTextBox = New System.Windows.Forms.TextBox()
        Me._specialDiscountTextBox = New System.Windows.Forms.TextBox()
        Me._discountTextBox = New System.Windows.Forms.TextBox()
        Me._labelNineteen = New System.Windows.Forms.Label()
        Me._grandTotalTextBox = New System.Windows.Forms.TextBox()
        Me._labelEight = New System.Windows.Forms.Label()
        Me._datePaidPicker = New System.Windows.Forms.DateTimePicker()
        Me._paidStatusCheckBox = New System.Windows.Forms.CheckBox()
        Me._printRemarkCheckBox = New System.Windows.Forms.CheckBox()
        Me._remarkTextBox = New System.Windows.Forms.TextBox()
        Me._labelFour = New System.Windows.Forms.Label()
        Me._groupBoxTwo = New System.Windows.Forms.GroupBox()
        Me._discountPercentRadio = New System.Windows.Forms.RadioButton()
        Me._discountBahtRadio = New System.Windows.Forms.RadioButton()
        Me._showIdCheckBox = New System.Windows.Forms.CheckBox()
        Me._labelTwentySix = New System.Windows.Forms.Label()
        Me._dataGridView = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me._searchProductButton = New System.Windows.Forms.Button()
        Me._labelTwelve = New System.Windows.Forms.Label()
        Me._searchTextBox = New System.Windows.Forms.TextBox()
        Me._panelTwo = New System.Windows.Forms.Panel()
        Me._viewerOne = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me._groupBoxOne = New System.Windows.Forms.GroupBox()
        Me._labelTwentyFive = New System.Windows.Forms.Label()
        Me._labelEighteen = New System.Windows.Forms.Label()
        Me._customerNameTextBox = New System.Windows.Forms.TextBox()
        Me._labelFourteen = New System.Windows.Forms.Label()
        Me._customerTaxIdTextBox = New System.Windows.Forms.TextBox()
        Me._labelNine = New System.Windows.Forms.Label()
        Me._customerIdTextBox = New System.Windows.Forms.TextBox()
        Me._facsimileTextBox = New System.Windows.Forms.TextBox()
        Me._labelSix = New System.Windows.Forms.Label()
        Me._labelFive = New System.Windows.Forms.Label()
        Me._telephoneTextBox = New System.Windows.Forms.TextBox()
        Me._searchCustomerButton = New System.Windows.Forms.Button()
        Me._addressTextBox = New System.Windows.Forms.TextBox()
        Me._labelTwo = New System.Windows.Forms.Label()
        Me._autoIdCheckBox = New System.Windows.Forms.CheckBox()
        Me._invoiceIdTextBox = New System.Windows.Forms.TextBox()
        Me._labelOne = New System.Windows.Forms.Label()
        Me._groupBoxFour = New System.Windows.Forms.GroupBox()
        Me._bankRefTextBox = New System.Windows.Forms.TextBox()
        Me._labelTwentyEight = New System.Windows.Forms.Label()
        Me._labelTwentySeven = New System.Windows.Forms.Label()
        Me._employeeNameTextBox = New System.Windows.Forms.TextBox()
        Me._employeeButton = New System.Windows.Forms.Button()
        Me._labelThirteen = New System.Windows.Forms.Label()
        Me._paperSizeComboBox = New System.Windows.Forms.ComboBox()
        Me._printFormatComboBox = New System.Windows.Forms.ComboBox()
        Me._taxTypeComboBox = New System.Windows.Forms.ComboBox()
        Me._paymentTypeComboBox = New System.Windows.Forms.ComboBox()
        Me._labelSeventeen = New System.Windows.Forms.Label()
        Me._labelSixteen = New System.Windows.Forms.Label()
        Me._labelFifteen = New System.Windows.Forms.Label()
        Me._labelEleven = New System.Windows.Forms.Label()
        Me._labelTen = New System.Windows.Forms.Label()
        Me._dateDuePicker = New DevExpress.XtraEditors.DateEdit()
        Me._dateInvoicePicker = New DevExpress.XtraEditors.DateEdit()
        Me._labelThree = New System.Windows.Forms.Label()
        Me._bankBranchTextBox = New System.Windows.Forms.TextBox()
        Me._labelTwentyNine = New System.Windows.Forms.Label()
        Me._bankButton = New System.Windows.Forms.Button()
        Me._bankComboBox = New System.Windows.Forms.ComboBox()
        Me._labelThirty = New System.Windows.Forms.Label()
        Me._showLogoCheckBox = New System.Windows.Forms.CheckBox()
        Me._headerInvoiceTextBox = New System.Windows.Forms.TextBox()
        Me._referenceDocTextBox = New System.Windows.Forms.TextBox()
        Me._labelThirtyOne = New System.Windows.Forms.Label()
        Me._productCheckBox = New System.Windows.Forms.CheckBox()
        Me._dateDueCheckBox = New System.Windows.Forms.CheckBox()
        Me._printBarcodeCheckBox = New System.Windows.Forms.CheckBox()
        Me._dateInvoiceCheckBox = New System.Windows.Forms.CheckBox()
        Me._headerInvoiceCopyTextBox = New System.Windows.Forms.TextBox()
        Me._labelThirtyThree = New System.Windows.Forms.Label()
        Me._labelThirtyTwo = New System.Windows.Forms.Label()
        Me._labelThirtyFour = New System.Windows.Forms.Label()
        Me._headerBillOneTextBox = New System.Windows.Forms.TextBox()
        Me._headerBillOneCheckBox = New System.Windows.Forms.CheckBox()
        Me._englishCheckBox = New System.Windows.Forms.CheckBox()
        Me._conditionTextBox = New System.Windows.Forms.TextBox()
        Me._conditionLabel = New System.Windows.Forms.Label()
        Me._vatIncludeCheckBox = New System.Windows.Forms.CheckBox()
        Me._invoicePanelThree = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me._panelThree = New System.Windows.Forms.Panel()
        Me._viewerTwo = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me._coverTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me._printCoverPageButton = New System.Windows.Forms.Button()
        Me._postCodeTextBox = New System.Windows.Forms.TextBox()
        Me._quantityTextBox = New System.Windows.Forms.TextBox()
        Me._groupBoxFive = New System.Windows.Forms.GroupBox()
        Me._customerPhoneTextBox = New System.Windows.Forms.TextBox()
        Me._labelThirtyFive = New System.Windows.Forms.Label()
        Me._customerPostCodeTextBox = New System.Windows.Forms.TextBox()
        Me._labelThirtySix = New System.Windows.Forms.Label()
        Me._customerAmphurTextBox = New System.Windows.Forms.TextBox()
        Me._customerAddressTextBox = New System.Windows.Forms.TextBox()
        Me._labelThirtySeven = New System.Windows.Forms.Label()
        Me._labelThirtyEight = New System.Windows.Forms.Label()
        Me._labelThirtyNine = New System.Windows.Forms.Label()
        Me._customerFullNameTextBox = New System.Windows.Forms.TextBox()
        Me._labelForty = New System.Windows.Forms.Label()
        Me._customerProvinceTextBox = New System.Windows.Forms.TextBox()
        Me._customerEnglishCheckBox = New System.Windows.Forms.CheckBox()
        Me._bangkokCheckBox = New System.Windows.Forms.CheckBox()
        Me._printFragileCheckBox = New System.Windows.Forms.CheckBox()
        Me._paperFormButton = New System.Windows.Forms.Button()
        Me._printNetTotalCheckBox = New System.Windows.Forms.CheckBox()
        Me._payMethodComboBox = New System.Windows.Forms.ComboBox()
        Me._labelFortyOne = New System.Windows.Forms.Label()
        Me._labelFortyTwo = New System.Windows.Forms.Label()
        Me._chkPrintMoney = New System.Windows.Forms.CheckBox()
        Me._signMoneyTextBox = New System.Windows.Forms.TextBox()
        Me._calDateTextBox = New System.Windows.Forms.TextBox()
        Me._chkShowDetail = New System.Windows.Forms.CheckBox()
        Me._chkPrintDescription = New System.Windows.Forms.CheckBox()
        Me._chkManual = New System.Windows.Forms.CheckBox()
        Me._lblManual = New System.Windows.Forms.Label()
        Me._label43 = New System.Windows.Forms.Label()
        Me._btnMoveUp = New System.Windows.Forms.Button()
        Me._btnMoveDown = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.cbCurrency = New System.Windows.Forms.ComboBox()
        Me.cbCustomers = New System.Windows.Forms.ComboBox()
        Me.cbDispatchMode = New System.Windows.Forms.ComboBox()
        Me.cbOrientation = New System.Windows.Forms.CheckBox()
        Me.cbPayTerm = New System.Windows.Forms.ComboBox()
        Me.cbPlaceOfSupply = New System.Windows.Forms.ComboBox()
        Me.cbShowStatus = New System.Windows.Forms.CheckBox()
        Me.cbTransportMode = New System.Windows.Forms.ComboBox()
        Me.cboUnit = New System.Windows.Forms.ComboBox()
        Me.chkAutoCalculate = New System.Windows.Forms.CheckBox()
        Me.chkCash = New System.Windows.Forms.CheckBox()
        Me.chkCommission = New System.Windows.Forms.CheckBox()
        Me.chkConfirm = New System.Windows.Forms.CheckBox()
        Me.chkDiscount = New System.Windows.Forms.CheckBox()
        Me.chkDiscountAmount = New System.Windows.Forms.CheckBox()
        Me.chkEmailed = New System.Windows.Forms.CheckBox()
        Me.chkInvoiceHideTotal = New System.Windows.Forms.CheckBox()
        Me.chkNumericOnly = New System.Windows.Forms.CheckBox()
        Me.chkPosted = New System.Windows.Forms.CheckBox()
        Me.chkPrintShipTo = New System.Windows.Forms.CheckBox()
        Me.chkPrinted = New System.Windows.Forms.CheckBox()
        Me.chkRecurring = New System.Windows.Forms.CheckBox()
        Me.chkReverseCharge = New System.Windows.Forms.CheckBox()
        Me.chkRoundTotals = New System.Windows.Forms.CheckBox()
        Me.chkSearchMode = New System.Windows.Forms.CheckBox()
        Me.chkSelection = New System.Windows.Forms.CheckBox()
        Me.chkShipFormat = New System.Windows.Forms.CheckBox()
        Me.chkShipTo = New System.Windows.Forms.CheckBox()
        Me.chkShipped = New System.Windows.Forms.CheckBox()
        Me.chkShowColumns = New System.Windows.Forms.CheckBox()
        Me.chkShowCost = New System.Windows.Forms.CheckBox()
        Me.chkShowOriginalQty = New System.Windows.Forms.CheckBox()
        Me.chkSource = New System.Windows.Forms.CheckBox()
        Me.chkTarget = New System.Windows.Forms.CheckBox()
        Me.chkTaxExempt = New System.Windows.Forms.CheckBox()
        Me.chkToggleOption = New System.Windows.Forms.CheckBox()
        Me.chkVoid = New System.Windows.Forms.CheckBox()
        Me.cmbInvoiceStatus = New System.Windows.Forms.ComboBox()
        Me.cmbInvoiceType = New System.Windows.Forms.ComboBox()
        Me.cmbMaxNumOfCopiesReceipt = New System.Windows.Forms.ComboBox()
        Me.cmbParty = New System.Windows.Forms.ComboBox()
        Me.cmbSalesRep = New System.Windows.Forms.ComboBox()
        Me.cmbShipVia = New System.Windows.Forms.ComboBox()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.cmbTerms = New System.Windows.Forms.ComboBox()
        Me.ctlToggleTarget = New System.Windows.Forms.Control()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpShipDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.lblCountryCode = New System.Windows.Forms.Label()
        Me.lblCustomerName = New System.Windows.Forms.Label()
        Me.lblDayDifference = New System.Windows.Forms.Label()
        Me.lblDueDays = New System.Windows.Forms.Label()
        Me.pnlAddress = New System.Windows.Forms.Panel()
        Me.pnlFIscalStamp = New System.Windows.Forms.Panel()
        Me.pnlPayment = New System.Windows.Forms.Panel()
        Me.rdoTaxExclusive = New System.Windows.Forms.RadioButton()
        Me.rdoTaxInclusive = New System.Windows.Forms.RadioButton()
        Me.tmrFocus = New System.Windows.Forms.Timer(Me._components)
        Me.tmrSearch = New System.Windows.Forms.Timer(Me._components)
        Me.txtAddressLine1 = New System.Windows.Forms.TextBox()
        Me.txtAddressLine2 = New System.Windows.Forms.TextBox()
        Me.txtAddressLine3 = New System.Windows.Forms.TextBox()
        Me.txtAddressLine4 = New System.Windows.Forms.TextBox()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.txtAttention = New System.Windows.Forms.TextBox()
        Me.txtBank = New System.Windows.Forms.TextBox()
        Me.txtBankAccountNo = New System.Windows.Forms.TextBox()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.txtBuyersOdrNo = New System.Windows.Forms.TextBox()
        Me.txtCarrier = New System.Windows.Forms.TextBox()
        Me.txtCheckDetails = New System.Windows.Forms.TextBox()
        Me.txtClass1 = New System.Windows.Forms.TextBox()
        Me.txtClass2 = New System.Windows.Forms.TextBox()
        Me.txtClass3 = New System.Windows.Forms.TextBox()
        Me.txtClass4 = New System.Windows.Forms.TextBox()
        Me.txtClass5 = New System.Windows.Forms.TextBox()
        Me.txtClass6 = New System.Windows.Forms.TextBox()
        Me.txtClassTotal = New System.Windows.Forms.TextBox()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.txtCreditLimit = New System.Windows.Forms.TextBox()
        Me.txtCreditTerm = New System.Windows.Forms.TextBox()
        Me.txtCustomerRef = New System.Windows.Forms.TextBox()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.txtDeclaration = New System.Windows.Forms.TextBox()
        Me.txtDeliveryNoteNo = New System.Windows.Forms.TextBox()
        Me.txtDestination = New System.Windows.Forms.TextBox()
        Me.txtDiscountT = New System.Windows.Forms.TextBox()
        Me.txtDiscountU = New System.Windows.Forms.TextBox()
        Me.txtDispatchDocNo = New System.Windows.Forms.TextBox()
        Me.txtFOB = New System.Windows.Forms.TextBox()
        Me.txtFirstAmount = New System.Windows.Forms.TextBox()
        Me.txtFooter = New System.Windows.Forms.TextBox()
        Me.txtFreight = New System.Windows.Forms.TextBox()
        Me.txtItemCode = New System.Windows.Forms.TextBox()
        Me.txtLedger = New System.Windows.Forms.TextBox()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtOtherReference = New System.Windows.Forms.TextBox()
        Me.txtPANNo = New System.Windows.Forms.TextBox()
        Me.txtPONumber = New System.Windows.Forms.TextBox()
        Me.txtPhoneNo = New System.Windows.Forms.TextBox()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.txtProductCode = New System.Windows.Forms.TextBox()
        Me.txtRemainPayment = New System.Windows.Forms.ComboBox()
        Me.NotesLabel = New System.Windows.Forms.Label()
        Me.txtRoundOff = New System.Windows.Forms.TextBox()
        Me.txtSecondAmount = New System.Windows.Forms.TextBox()
        Me.txtSelection = New System.Windows.Forms.TextBox()
        Me.txtShipAddress1 = New System.Windows.Forms.TextBox()
        Me.txtShipAddress2 = New System.Windows.Forms.TextBox()
        Me.txtShipAddress3 = New System.Windows.Forms.TextBox()
        Me.txtTermDays = New System.Windows.Forms.TextBox()
        Me.txtTermsOfDelivery = New System.Windows.Forms.TextBox()
        Me.txtTrackingNumber = New System.Windows.Forms.TextBox()
        Me.txtUserField1 = New System.Windows.Forms.TextBox()
        Me.txtUserField2 = New System.Windows.Forms.TextBox()
        Me.txtUserField3 = New System.Windows.Forms.TextBox()
        Me.txtdispatchedThrough = New System.Windows.Forms.TextBox()
        Me.cmbBillType = New System.Windows.Forms.ComboBox()
        Me.FCP = New System.Windows.Forms.CheckBox()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.chkFullAddress = New System.Windows.Forms.CheckBox()
        Me.chkShowBuyerAndNet = New System.Windows.Forms.CheckBox()
        Me.chkPipeSeparator = New System.Windows.Forms.CheckBox()
        Me.txtShipVia = New System.Windows.Forms.TextBox()
        Me.cboCivility = New System.Windows.Forms.ComboBox()
        Me.cboCompany = New System.Windows.Forms.ComboBox()
        Me.cboCopy = New System.Windows.Forms.ComboBox()
        Me.chkCustomLogo = New System.Windows.Forms.CheckBox()
        Me.chkIsCreditNote = New System.Windows.Forms.CheckBox()
        Me.chkShowCashier = New System.Windows.Forms.CheckBox()
        Me.chkShowCustomer = New System.Windows.Forms.CheckBox()
        Me.chkShowDeliveryDate = New System.Windows.Forms.CheckBox()
        Me.chkShowNameCopy = New System.Windows.Forms.CheckBox()
        Me.chkShowPaymentDate = New System.Windows.Forms.CheckBox()
        Me.chkShowSerial = New System.Windows.Forms.CheckBox()
        Me.chkShowTaxId = New System.Windows.Forms.CheckBox()
        Me.chkShowTime = New System.Windows.Forms.CheckBox()
        Me.chkTaxReceipt = New System.Windows.Forms.CheckBox()
        Me.CurrencyDigits = New System.Windows.Forms.ComboBox()
        Me.dtpTime = New System.Windows.Forms.DateTimePicker()
        Me.optStoredTax = New System.Windows.Forms.RadioButton()
        Me.txtAdditionsValue = New System.Windows.Forms.TextBox()
        Me.txtAmountInWords = New System.Windows.Forms.TextBox()
        Me.txtAmountPaid = New System.Windows.Forms.TextBox()
        Me.txtBranchAddress = New System.Windows.Forms.TextBox()
        Me.txtCompanyInfo = New System.Windows.Forms.TextBox()
        Me.txtConcept = New System.Windows.Forms.TextBox()
        Me.txtConceptDetail = New System.Windows.Forms.TextBox()
        Me.txtControlNo = New System.Windows.Forms.TextBox()
        Me.txtCustomerBranch = New System.Windows.Forms.TextBox()
        Me.txtEmptyValue = New System.Windows.Forms.TextBox()
        Me.txtLoadingPlace = New System.Windows.Forms.TextBox()
        Me.txtMainAddress = New System.Windows.Forms.TextBox()
        Me.txtOtherDeduction = New System.Windows.Forms.TextBox()
        Me.txtOtherTaxAmount = New System.Windows.Forms.TextBox()
        Me.txtPayer = New System.Windows.Forms.TextBox()
        Me.txtPayerId = New System.Windows.Forms.TextBox()
        Me.txtPaymentDetails = New System.Windows.Forms.TextBox()
        Me.txtProfession = New System.Windows.Forms.TextBox()
        Me.txtPurpose = New System.Windows.Forms.TextBox()
        Me.txtRectified = New System.Windows.Forms.TextBox()
        Me.txtReference2 = New System.Windows.Forms.TextBox()
        Me.txtRemark2 = New System.Windows.Forms.TextBox()
        Me.txtSellerCode = New System.Windows.Forms.TextBox()
        Me.txtSeriesCode = New System.Windows.Forms.TextBox()
        Me.txtStampDuty = New System.Windows.Forms.TextBox()
        Me.txtTaxOffice = New System.Windows.Forms.TextBox()
        Me.txtTradeName = New System.Windows.Forms.TextBox()
        Me.txtVatLabel = New System.Windows.Forms.TextBox()
        Me.txtVatLabelAlt = New System.Windows.Forms.TextBox()
        Me.txtVehicle = New System.Windows.Forms.TextBox()
        Me.txtWarehouseName = New System.Windows.Forms.TextBox()
        Me.txtWithholdingAmount = New System.Windows.Forms.TextBox()
        Me.UseLocalLayout = New System.Windows.Forms.CheckBox()
        Me.chkShowPrices = New System.Windows.Forms.CheckBox()
        Me.txtAdvancePaid = New System.Windows.Forms.TextBox()
        Me.dtpChequeDate = New System.Windows.Forms.DateTimePicker()
        Me.txtChequeNumber = New System.Windows.Forms.TextBox()
        Me.IsLayerMode = New System.Windows.Forms.CheckBox()
        Me.ShowDiscount = New System.Windows.Forms.CheckBox()
        Me.cboBalanceMode = New System.Windows.Forms.ComboBox()
        Me.cboCopyMode = New System.Windows.Forms.ComboBox()
        Me.cboLineItemType = New System.Windows.Forms.ComboBox()
        Me.chkAppendNote = New System.Windows.Forms.CheckBox()
        Me.chkArabic = New System.Windows.Forms.CheckBox()
        Me.chkCheque = New System.Windows.Forms.CheckBox()
        Me.chkCombineDescription = New System.Windows.Forms.CheckBox()
        Me.chkPrintDeliveryName = New System.Windows.Forms.CheckBox()
        Me.chkReference = New System.Windows.Forms.CheckBox()
        Me.chkShortLabels = New System.Windows.Forms.CheckBox()
        Me.chkShowBalance = New System.Windows.Forms.CheckBox()
        Me.chkShowBatch = New System.Windows.Forms.CheckBox()
        Me.chkShowChequeDate = New System.Windows.Forms.CheckBox()
        Me.chkShowClientCopy = New System.Windows.Forms.CheckBox()
        Me.chkShowEmail = New System.Windows.Forms.CheckBox()
        Me.chkShowEmployee = New System.Windows.Forms.CheckBox()
        Me.chkShowPaymentTerms = New System.Windows.Forms.CheckBox()
        Me.chkShowReceiptNumber = New System.Windows.Forms.CheckBox()
        Me.chkShowSignature = New System.Windows.Forms.CheckBox()
        Me.chkShowTax = New System.Windows.Forms.CheckBox()
        Me.chkSmallFormat = New System.Windows.Forms.CheckBox()
        Me.chkTaxInvoice = New System.Windows.Forms.CheckBox()
        Me.chkUseListedAmount = New System.Windows.Forms.CheckBox()
        Me.chk_Servicio = New System.Windows.Forms.CheckBox()
        Me.lblDocumentTitle = New System.Windows.Forms.Label()
        Me.pnlNarration = New System.Windows.Forms.Panel()
        Me.rbTaxPercent = New System.Windows.Forms.RadioButton()
        Me.rbVatValue = New System.Windows.Forms.RadioButton()
        Me.txtAdjustment = New System.Windows.Forms.TextBox()
        Me.txtCredit = New System.Windows.Forms.TextBox()
        Me.txtCurrency = New System.Windows.Forms.TextBox()
        Me.txtDesignation = New System.Windows.Forms.TextBox()
        Me.txtInsurance = New System.Windows.Forms.TextBox()
        Me.txtLineAmountUnitOfMeasurement = New System.Windows.Forms.TextBox()
        Me.txtQuotationNo = New System.Windows.Forms.TextBox()
        Me.txtREP_EMAIL = New System.Windows.Forms.TextBox()
        Me.txtRegistration = New System.Windows.Forms.TextBox()
        Me.txtRetentionAmount = New System.Windows.Forms.TextBox()
        Me.txtReturns = New System.Windows.Forms.TextBox()
        Me.txtSVC_DETAIL_DESC_ARD = New System.Windows.Forms.TextBox()
        Me.txtSecondTax = New System.Windows.Forms.TextBox()
        Me.txtServiceCode = New System.Windows.Forms.TextBox()
        Me.txtTariffNumber = New System.Windows.Forms.TextBox()
        Me.col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_GrossValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TariffValuePercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TariffValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_BillAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PrevAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PrevRB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_RemainingQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TaxPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TaxableAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_AdditionalTax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_TaxAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        CType(Me._invoiceTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._invoiceTabs.SuspendLayout()
        Me._invoicePanelOne.SuspendLayout()
        Me._invoicePanelTwo.SuspendLayout()
        Me._invoicePanelThree.SuspendLayout()
        CType(Me._dataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        '_invoiceTabs
        '
        Me._invoiceTabs.Controls.Add(Me._invoicePanelOne)
        Me._invoiceTabs.Controls.Add(Me._invoicePanelTwo)
        Me._invoiceTabs.Controls.Add(Me._invoicePanelThree)
        Me._invoiceTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me._invoiceTabs.Name = "_invoiceTabs"
        Me._invoiceTabs.SelectedTabIndex = 0
        Me._invoiceTabs.TabIndex = 0
        Me._invoiceTabs.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me._dataTabItem, Me._printTabItem, Me._coverTabItem})
        '
        '_invoicePanelOne
        '
        Me._invoicePanelOne.Controls.Add(Me._dataGridView)
        Me._invoicePanelOne.Controls.Add(Me.LayoutPanel)
        Me._invoicePanelOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me._invoicePanelOne.Name = "_invoicePanelOne"
        Me._invoicePanelOne.TabItem = Me._dataTabItem
        '
        '_dataTabItem
        '
        Me._dataTabItem.AttachedControl = Me._invoicePanelOne
        Me._dataTabItem.Name = "_dataTabItem"
        Me._dataTabItem.Text = "_dataTabItem"
        '
        '_invoicePanelTwo
        '
        Me._invoicePanelTwo.Controls.Add(Me._panelTwo)
        Me._invoicePanelTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me._invoicePanelTwo.Name = "_invoicePanelTwo"
        Me._invoicePanelTwo.TabItem = Me._printTabItem
        '
        '_printTabItem
        '
        Me._printTabItem.AttachedControl = Me._invoicePanelTwo
        Me._printTabItem.Name = "_printTabItem"
        Me._printTabItem.Text = "_printTabItem"
        '
        '_invoicePanelThree
        '
        Me._invoicePanelThree.Controls.Add(Me._panelThree)
        Me._invoicePanelThree.Dock = System.Windows.Forms.DockStyle.Fill
        Me._invoicePanelThree.Name = "_invoicePanelThree"
        Me._invoicePanelThree.TabItem = Me._coverTabItem
        '
        '_coverTabItem
        '
        Me._coverTabItem.AttachedControl = Me._invoicePanelThree
        Me._coverTabItem.Name = "_coverTabItem"
        Me._coverTabItem.Text = "_coverTabItem"
        '
        '_panelTwo
        '
        Me._panelTwo.Controls.Add(Me._viewerOne)
        Me._panelTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me._panelTwo.Name = "_panelTwo"
        '
        '_viewerOne
        '
        Me._viewerOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me._viewerOne.Name = "_viewerOne"
        '
        '_panelThree
        '
        Me._panelThree.Controls.Add(Me._viewerTwo)
        Me._panelThree.Dock = System.Windows.Forms.DockStyle.Fill
        Me._panelThree.Name = "_panelThree"
        '
        '_viewerTwo
        '
        Me._viewerTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me._viewerTwo.Name = "_viewerTwo"
        '
        '_dataGridView
        '
        Me._dataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Qty, Me.col_UnitPrice, Me.col_GrossValue, Me.col_TariffValuePercent, Me.col_TariffValue, Me.col_BillAmount, Me.col_PrevAB, Me.col_PrevRB, Me.col_RemainingQty, Me.col_TaxPercent, Me.col_TaxableAmt, Me.col_AdditionalTax, Me.col_TaxAmt})
        Me._dataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me._dataGridView.Name = "_dataGridView"
        Me._dataGridView.TabIndex = 1
        '
        'col_Qty
        '
        Me.col_Qty.HeaderText = "col_Qty"
        Me.col_Qty.Name = "col_Qty"
        '
        'col_UnitPrice
        '
        Me.col_UnitPrice.HeaderText = "col_UnitPrice"
        Me.col_UnitPrice.Name = "col_UnitPrice"
        '
        'col_GrossValue
        '
        Me.col_GrossValue.HeaderText = "col_GrossValue"
        Me.col_GrossValue.Name = "col_GrossValue"
        '
        'col_TariffValuePercent
        '
        Me.col_TariffValuePercent.HeaderText = "col_TariffValuePercent"
        Me.col_TariffValuePercent.Name = "col_TariffValuePercent"
        '
        'col_TariffValue
        '
        Me.col_TariffValue.HeaderText = "col_TariffValue"
        Me.col_TariffValue.Name = "col_TariffValue"
        '
        'col_BillAmount
        '
        Me.col_BillAmount.HeaderText = "col_BillAmount"
        Me.col_BillAmount.Name = "col_BillAmount"
        '
        'col_PrevAB
        '
        Me.col_PrevAB.HeaderText = "col_PrevAB"
        Me.col_PrevAB.Name = "col_PrevAB"
        '
        'col_PrevRB
        '
        Me.col_PrevRB.HeaderText = "col_PrevRB"
        Me.col_PrevRB.Name = "col_PrevRB"
        '
        'col_RemainingQty
        '
        Me.col_RemainingQty.HeaderText = "col_RemainingQty"
        Me.col_RemainingQty.Name = "col_RemainingQty"
        '
        'col_TaxPercent
        '
        Me.col_TaxPercent.HeaderText = "col_TaxPercent"
        Me.col_TaxPercent.Name = "col_TaxPercent"
        '
        'col_TaxableAmt
        '
        Me.col_TaxableAmt.HeaderText = "col_TaxableAmt"
        Me.col_TaxableAmt.Name = "col_TaxableAmt"
        '
        'col_AdditionalTax
        '
        Me.col_AdditionalTax.HeaderText = "col_AdditionalTax"
        Me.col_AdditionalTax.Name = "col_AdditionalTax"
        '
        'col_TaxAmt
        '
        Me.col_TaxAmt.HeaderText = "col_TaxAmt"
        Me.col_TaxAmt.Name = "col_TaxAmt"
        '
        'LayoutPanel
        '
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.ColumnCount = 8
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.LayoutPanel.Size = New System.Drawing.Size(1000, 420)
        Me.LayoutPanel.TabIndex = 0
        Me.LayoutPanel.Controls.Add(Me._closeButton)
        Me.LayoutPanel.Controls.Add(Me._previewButton)
        Me.LayoutPanel.Controls.Add(Me.PrintButton)
        Me.LayoutPanel.Controls.Add(Me._saveButton)
        Me.LayoutPanel.Controls.Add(Me._panelOne)
        Me.LayoutPanel.Controls.Add(Me._groupBoxThree)
        Me.LayoutPanel.Controls.Add(Me._labelSeven)
        Me.LayoutPanel.Controls.Add(Me._vatRateTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelTwentyFour)
        Me.LayoutPanel.Controls.Add(Me._discountPercentTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelTwentyThree)
        Me.LayoutPanel.Controls.Add(Me._labelTwentyTwo)
        Me.LayoutPanel.Controls.Add(Me._labelTwentyOne)
        Me.LayoutPanel.Controls.Add(Me._labelTwenty)
        Me.LayoutPanel.Controls.Add(Me._netTotalTextBox)
        Me.LayoutPanel.Controls.Add(Me._vatTextBox)
        Me.LayoutPanel.Controls.Add(Me._specialDiscountTextBox)
        Me.LayoutPanel.Controls.Add(Me._discountTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelNineteen)
        Me.LayoutPanel.Controls.Add(Me._grandTotalTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelEight)
        Me.LayoutPanel.Controls.Add(Me._datePaidPicker)
        Me.LayoutPanel.Controls.Add(Me._paidStatusCheckBox)
        Me.LayoutPanel.Controls.Add(Me._printRemarkCheckBox)
        Me.LayoutPanel.Controls.Add(Me._remarkTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelFour)
        Me.LayoutPanel.Controls.Add(Me._groupBoxTwo)
        Me.LayoutPanel.Controls.Add(Me._discountPercentRadio)
        Me.LayoutPanel.Controls.Add(Me._discountBahtRadio)
        Me.LayoutPanel.Controls.Add(Me._showIdCheckBox)
        Me.LayoutPanel.Controls.Add(Me._labelTwentySix)
        Me.LayoutPanel.Controls.Add(Me._searchProductButton)
        Me.LayoutPanel.Controls.Add(Me._labelTwelve)
        Me.LayoutPanel.Controls.Add(Me._searchTextBox)
        Me.LayoutPanel.Controls.Add(Me._groupBoxOne)
        Me.LayoutPanel.Controls.Add(Me._labelTwentyFive)
        Me.LayoutPanel.Controls.Add(Me._labelEighteen)
        Me.LayoutPanel.Controls.Add(Me._customerNameTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelFourteen)
        Me.LayoutPanel.Controls.Add(Me._customerTaxIdTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelNine)
        Me.LayoutPanel.Controls.Add(Me._customerIdTextBox)
        Me.LayoutPanel.Controls.Add(Me._facsimileTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelSix)
        Me.LayoutPanel.Controls.Add(Me._labelFive)
        Me.LayoutPanel.Controls.Add(Me._telephoneTextBox)
        Me.LayoutPanel.Controls.Add(Me._searchCustomerButton)
        Me.LayoutPanel.Controls.Add(Me._addressTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelTwo)
        Me.LayoutPanel.Controls.Add(Me._autoIdCheckBox)
        Me.LayoutPanel.Controls.Add(Me._invoiceIdTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelOne)
        Me.LayoutPanel.Controls.Add(Me._groupBoxFour)
        Me.LayoutPanel.Controls.Add(Me._bankRefTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelTwentyEight)
        Me.LayoutPanel.Controls.Add(Me._labelTwentySeven)
        Me.LayoutPanel.Controls.Add(Me._employeeNameTextBox)
        Me.LayoutPanel.Controls.Add(Me._employeeButton)
        Me.LayoutPanel.Controls.Add(Me._labelThirteen)
        Me.LayoutPanel.Controls.Add(Me._paperSizeComboBox)
        Me.LayoutPanel.Controls.Add(Me._printFormatComboBox)
        Me.LayoutPanel.Controls.Add(Me._taxTypeComboBox)
        Me.LayoutPanel.Controls.Add(Me._paymentTypeComboBox)
        Me.LayoutPanel.Controls.Add(Me._labelSeventeen)
        Me.LayoutPanel.Controls.Add(Me._labelSixteen)
        Me.LayoutPanel.Controls.Add(Me._labelFifteen)
        Me.LayoutPanel.Controls.Add(Me._labelEleven)
        Me.LayoutPanel.Controls.Add(Me._labelTen)
        Me.LayoutPanel.Controls.Add(Me._dateDuePicker)
        Me.LayoutPanel.Controls.Add(Me._dateInvoicePicker)
        Me.LayoutPanel.Controls.Add(Me._labelThree)
        Me.LayoutPanel.Controls.Add(Me._bankBranchTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelTwentyNine)
        Me.LayoutPanel.Controls.Add(Me._bankButton)
        Me.LayoutPanel.Controls.Add(Me._bankComboBox)
        Me.LayoutPanel.Controls.Add(Me._labelThirty)
        Me.LayoutPanel.Controls.Add(Me._showLogoCheckBox)
        Me.LayoutPanel.Controls.Add(Me._headerInvoiceTextBox)
        Me.LayoutPanel.Controls.Add(Me._referenceDocTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelThirtyOne)
        Me.LayoutPanel.Controls.Add(Me._productCheckBox)
        Me.LayoutPanel.Controls.Add(Me._dateDueCheckBox)
        Me.LayoutPanel.Controls.Add(Me._printBarcodeCheckBox)
        Me.LayoutPanel.Controls.Add(Me._dateInvoiceCheckBox)
        Me.LayoutPanel.Controls.Add(Me._headerInvoiceCopyTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelThirtyThree)
        Me.LayoutPanel.Controls.Add(Me._labelThirtyTwo)
        Me.LayoutPanel.Controls.Add(Me._labelThirtyFour)
        Me.LayoutPanel.Controls.Add(Me._headerBillOneTextBox)
        Me.LayoutPanel.Controls.Add(Me._headerBillOneCheckBox)
        Me.LayoutPanel.Controls.Add(Me._englishCheckBox)
        Me.LayoutPanel.Controls.Add(Me._conditionTextBox)
        Me.LayoutPanel.Controls.Add(Me._conditionLabel)
        Me.LayoutPanel.Controls.Add(Me._vatIncludeCheckBox)
        Me.LayoutPanel.Controls.Add(Me._printCoverPageButton)
        Me.LayoutPanel.Controls.Add(Me._postCodeTextBox)
        Me.LayoutPanel.Controls.Add(Me._quantityTextBox)
        Me.LayoutPanel.Controls.Add(Me._groupBoxFive)
        Me.LayoutPanel.Controls.Add(Me._customerPhoneTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelThirtyFive)
        Me.LayoutPanel.Controls.Add(Me._customerPostCodeTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelThirtySix)
        Me.LayoutPanel.Controls.Add(Me._customerAmphurTextBox)
        Me.LayoutPanel.Controls.Add(Me._customerAddressTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelThirtySeven)
        Me.LayoutPanel.Controls.Add(Me._labelThirtyEight)
        Me.LayoutPanel.Controls.Add(Me._labelThirtyNine)
        Me.LayoutPanel.Controls.Add(Me._customerFullNameTextBox)
        Me.LayoutPanel.Controls.Add(Me._labelForty)
        Me.LayoutPanel.Controls.Add(Me._customerProvinceTextBox)
        Me.LayoutPanel.Controls.Add(Me._customerEnglishCheckBox)
        Me.LayoutPanel.Controls.Add(Me._bangkokCheckBox)
        Me.LayoutPanel.Controls.Add(Me._printFragileCheckBox)
        Me.LayoutPanel.Controls.Add(Me._paperFormButton)
        Me.LayoutPanel.Controls.Add(Me._printNetTotalCheckBox)
        Me.LayoutPanel.Controls.Add(Me._payMethodComboBox)
        Me.LayoutPanel.Controls.Add(Me._labelFortyOne)
        Me.LayoutPanel.Controls.Add(Me._labelFortyTwo)
        Me.LayoutPanel.Controls.Add(Me._chkPrintMoney)
        Me.LayoutPanel.Controls.Add(Me._signMoneyTextBox)
        Me.LayoutPanel.Controls.Add(Me._calDateTextBox)
        Me.LayoutPanel.Controls.Add(Me._chkShowDetail)
        Me.LayoutPanel.Controls.Add(Me._chkPrintDescription)
        Me.LayoutPanel.Controls.Add(Me._chkManual)
        Me.LayoutPanel.Controls.Add(Me._lblManual)
        Me.LayoutPanel.Controls.Add(Me._label43)
        Me.LayoutPanel.Controls.Add(Me._btnMoveUp)
        Me.LayoutPanel.Controls.Add(Me._btnMoveDown)
        Me.LayoutPanel.Controls.Add(Me.btnDelete)
        Me.LayoutPanel.Controls.Add(Me.btnEdit)
        Me.LayoutPanel.Controls.Add(Me.btnNew)
        Me.LayoutPanel.Controls.Add(Me.cbCurrency)
        Me.LayoutPanel.Controls.Add(Me.cbCustomers)
        Me.LayoutPanel.Controls.Add(Me.cbDispatchMode)
        Me.LayoutPanel.Controls.Add(Me.cbOrientation)
        Me.LayoutPanel.Controls.Add(Me.cbPayTerm)
        Me.LayoutPanel.Controls.Add(Me.cbPlaceOfSupply)
        Me.LayoutPanel.Controls.Add(Me.cbShowStatus)
        Me.LayoutPanel.Controls.Add(Me.cbTransportMode)
        Me.LayoutPanel.Controls.Add(Me.cboUnit)
        Me.LayoutPanel.Controls.Add(Me.chkAutoCalculate)
        Me.LayoutPanel.Controls.Add(Me.chkCash)
        Me.LayoutPanel.Controls.Add(Me.chkCommission)
        Me.LayoutPanel.Controls.Add(Me.chkConfirm)
        Me.LayoutPanel.Controls.Add(Me.chkDiscount)
        Me.LayoutPanel.Controls.Add(Me.chkDiscountAmount)
        Me.LayoutPanel.Controls.Add(Me.chkEmailed)
        Me.LayoutPanel.Controls.Add(Me.chkInvoiceHideTotal)
        Me.LayoutPanel.Controls.Add(Me.chkNumericOnly)
        Me.LayoutPanel.Controls.Add(Me.chkPosted)
        Me.LayoutPanel.Controls.Add(Me.chkPrintShipTo)
        Me.LayoutPanel.Controls.Add(Me.chkPrinted)
        Me.LayoutPanel.Controls.Add(Me.chkRecurring)
        Me.LayoutPanel.Controls.Add(Me.chkReverseCharge)
        Me.LayoutPanel.Controls.Add(Me.chkRoundTotals)
        Me.LayoutPanel.Controls.Add(Me.chkSearchMode)
        Me.LayoutPanel.Controls.Add(Me.chkSelection)
        Me.LayoutPanel.Controls.Add(Me.chkShipFormat)
        Me.LayoutPanel.Controls.Add(Me.chkShipTo)
        Me.LayoutPanel.Controls.Add(Me.chkShipped)
        Me.LayoutPanel.Controls.Add(Me.chkShowColumns)
        Me.LayoutPanel.Controls.Add(Me.chkShowCost)
        Me.LayoutPanel.Controls.Add(Me.chkShowOriginalQty)
        Me.LayoutPanel.Controls.Add(Me.chkSource)
        Me.LayoutPanel.Controls.Add(Me.chkTarget)
        Me.LayoutPanel.Controls.Add(Me.chkTaxExempt)
        Me.LayoutPanel.Controls.Add(Me.chkToggleOption)
        Me.LayoutPanel.Controls.Add(Me.chkVoid)
        Me.LayoutPanel.Controls.Add(Me.cmbInvoiceStatus)
        Me.LayoutPanel.Controls.Add(Me.cmbInvoiceType)
        Me.LayoutPanel.Controls.Add(Me.cmbMaxNumOfCopiesReceipt)
        Me.LayoutPanel.Controls.Add(Me.cmbParty)
        Me.LayoutPanel.Controls.Add(Me.cmbSalesRep)
        Me.LayoutPanel.Controls.Add(Me.cmbShipVia)
        Me.LayoutPanel.Controls.Add(Me.cmbStatus)
        Me.LayoutPanel.Controls.Add(Me.cmbTerms)
        Me.LayoutPanel.Controls.Add(Me.ctlToggleTarget)
        Me.LayoutPanel.Controls.Add(Me.dtpFromDate)
        Me.LayoutPanel.Controls.Add(Me.dtpShipDate)
        Me.LayoutPanel.Controls.Add(Me.dtpToDate)
        Me.LayoutPanel.Controls.Add(Me.lblCountryCode)
        Me.LayoutPanel.Controls.Add(Me.lblCustomerName)
        Me.LayoutPanel.Controls.Add(Me.lblDayDifference)
        Me.LayoutPanel.Controls.Add(Me.lblDueDays)
        Me.LayoutPanel.Controls.Add(Me.pnlAddress)
        Me.LayoutPanel.Controls.Add(Me.pnlFIscalStamp)
        Me.LayoutPanel.Controls.Add(Me.pnlPayment)
        Me.LayoutPanel.Controls.Add(Me.rdoTaxExclusive)
        Me.LayoutPanel.Controls.Add(Me.rdoTaxInclusive)
        Me.LayoutPanel.Controls.Add(Me.txtAddressLine1)
        Me.LayoutPanel.Controls.Add(Me.txtAddressLine2)
        Me.LayoutPanel.Controls.Add(Me.txtAddressLine3)
        Me.LayoutPanel.Controls.Add(Me.txtAddressLine4)
        Me.LayoutPanel.Controls.Add(Me.txtAmount)
        Me.LayoutPanel.Controls.Add(Me.txtAttention)
        Me.LayoutPanel.Controls.Add(Me.txtBank)
        Me.LayoutPanel.Controls.Add(Me.txtBankAccountNo)
        Me.LayoutPanel.Controls.Add(Me.txtBarcode)
        Me.LayoutPanel.Controls.Add(Me.txtBuyersOdrNo)
        Me.LayoutPanel.Controls.Add(Me.txtCarrier)
        Me.LayoutPanel.Controls.Add(Me.txtCheckDetails)
        Me.LayoutPanel.Controls.Add(Me.txtClass1)
        Me.LayoutPanel.Controls.Add(Me.txtClass2)
        Me.LayoutPanel.Controls.Add(Me.txtClass3)
        Me.LayoutPanel.Controls.Add(Me.txtClass4)
        Me.LayoutPanel.Controls.Add(Me.txtClass5)
        Me.LayoutPanel.Controls.Add(Me.txtClass6)
        Me.LayoutPanel.Controls.Add(Me.txtClassTotal)
        Me.LayoutPanel.Controls.Add(Me.txtCode)
        Me.LayoutPanel.Controls.Add(Me.txtCompanyName)
        Me.LayoutPanel.Controls.Add(Me.txtCreditLimit)
        Me.LayoutPanel.Controls.Add(Me.txtCreditTerm)
        Me.LayoutPanel.Controls.Add(Me.txtCustomerRef)
        Me.LayoutPanel.Controls.Add(Me.txtDate)
        Me.LayoutPanel.Controls.Add(Me.txtDeclaration)
        Me.LayoutPanel.Controls.Add(Me.txtDeliveryNoteNo)
        Me.LayoutPanel.Controls.Add(Me.txtDestination)
        Me.LayoutPanel.Controls.Add(Me.txtDiscountT)
        Me.LayoutPanel.Controls.Add(Me.txtDiscountU)
        Me.LayoutPanel.Controls.Add(Me.txtDispatchDocNo)
        Me.LayoutPanel.Controls.Add(Me.txtFOB)
        Me.LayoutPanel.Controls.Add(Me.txtFirstAmount)
        Me.LayoutPanel.Controls.Add(Me.txtFooter)
        Me.LayoutPanel.Controls.Add(Me.txtFreight)
        Me.LayoutPanel.Controls.Add(Me.txtItemCode)
        Me.LayoutPanel.Controls.Add(Me.txtLedger)
        Me.LayoutPanel.Controls.Add(Me.txtMobile)
        Me.LayoutPanel.Controls.Add(Me.txtOtherReference)
        Me.LayoutPanel.Controls.Add(Me.txtPANNo)
        Me.LayoutPanel.Controls.Add(Me.txtPONumber)
        Me.LayoutPanel.Controls.Add(Me.txtPhoneNo)
        Me.LayoutPanel.Controls.Add(Me.txtPrice)
        Me.LayoutPanel.Controls.Add(Me.txtProductCode)
        Me.LayoutPanel.Controls.Add(Me.txtRemainPayment)
        Me.LayoutPanel.Controls.Add(Me.NotesLabel)
        Me.LayoutPanel.Controls.Add(Me.txtRoundOff)
        Me.LayoutPanel.Controls.Add(Me.txtSecondAmount)
        Me.LayoutPanel.Controls.Add(Me.txtSelection)
        Me.LayoutPanel.Controls.Add(Me.txtShipAddress1)
        Me.LayoutPanel.Controls.Add(Me.txtShipAddress2)
        Me.LayoutPanel.Controls.Add(Me.txtShipAddress3)
        Me.LayoutPanel.Controls.Add(Me.txtTermDays)
        Me.LayoutPanel.Controls.Add(Me.txtTermsOfDelivery)
        Me.LayoutPanel.Controls.Add(Me.txtTrackingNumber)
        Me.LayoutPanel.Controls.Add(Me.txtUserField1)
        Me.LayoutPanel.Controls.Add(Me.txtUserField2)
        Me.LayoutPanel.Controls.Add(Me.txtUserField3)
        Me.LayoutPanel.Controls.Add(Me.txtdispatchedThrough)
        Me.LayoutPanel.Controls.Add(Me.cmbBillType)
        Me.LayoutPanel.Controls.Add(Me.FCP)
        Me.LayoutPanel.Controls.Add(Me.txtCountry)
        Me.LayoutPanel.Controls.Add(Me.chkFullAddress)
        Me.LayoutPanel.Controls.Add(Me.chkShowBuyerAndNet)
        Me.LayoutPanel.Controls.Add(Me.chkPipeSeparator)
        Me.LayoutPanel.Controls.Add(Me.txtShipVia)
        Me.LayoutPanel.Controls.Add(Me.cboCivility)
        Me.LayoutPanel.Controls.Add(Me.cboCompany)
        Me.LayoutPanel.Controls.Add(Me.cboCopy)
        Me.LayoutPanel.Controls.Add(Me.chkCustomLogo)
        Me.LayoutPanel.Controls.Add(Me.chkIsCreditNote)
        Me.LayoutPanel.Controls.Add(Me.chkShowCashier)
        Me.LayoutPanel.Controls.Add(Me.chkShowCustomer)
        Me.LayoutPanel.Controls.Add(Me.chkShowDeliveryDate)
        Me.LayoutPanel.Controls.Add(Me.chkShowNameCopy)
        Me.LayoutPanel.Controls.Add(Me.chkShowPaymentDate)
        Me.LayoutPanel.Controls.Add(Me.chkShowSerial)
        Me.LayoutPanel.Controls.Add(Me.chkShowTaxId)
        Me.LayoutPanel.Controls.Add(Me.chkShowTime)
        Me.LayoutPanel.Controls.Add(Me.chkTaxReceipt)
        Me.LayoutPanel.Controls.Add(Me.CurrencyDigits)
        Me.LayoutPanel.Controls.Add(Me.dtpTime)
        Me.LayoutPanel.Controls.Add(Me.optStoredTax)
        Me.LayoutPanel.Controls.Add(Me.txtAdditionsValue)
        Me.LayoutPanel.Controls.Add(Me.txtAmountInWords)
        Me.LayoutPanel.Controls.Add(Me.txtAmountPaid)
        Me.LayoutPanel.Controls.Add(Me.txtBranchAddress)
        Me.LayoutPanel.Controls.Add(Me.txtCompanyInfo)
        Me.LayoutPanel.Controls.Add(Me.txtConcept)
        Me.LayoutPanel.Controls.Add(Me.txtConceptDetail)
        Me.LayoutPanel.Controls.Add(Me.txtControlNo)
        Me.LayoutPanel.Controls.Add(Me.txtCustomerBranch)
        Me.LayoutPanel.Controls.Add(Me.txtEmptyValue)
        Me.LayoutPanel.Controls.Add(Me.txtLoadingPlace)
        Me.LayoutPanel.Controls.Add(Me.txtMainAddress)
        Me.LayoutPanel.Controls.Add(Me.txtOtherDeduction)
        Me.LayoutPanel.Controls.Add(Me.txtOtherTaxAmount)
        Me.LayoutPanel.Controls.Add(Me.txtPayer)
        Me.LayoutPanel.Controls.Add(Me.txtPayerId)
        Me.LayoutPanel.Controls.Add(Me.txtPaymentDetails)
        Me.LayoutPanel.Controls.Add(Me.txtProfession)
        Me.LayoutPanel.Controls.Add(Me.txtPurpose)
        Me.LayoutPanel.Controls.Add(Me.txtRectified)
        Me.LayoutPanel.Controls.Add(Me.txtReference2)
        Me.LayoutPanel.Controls.Add(Me.txtRemark2)
        Me.LayoutPanel.Controls.Add(Me.txtSellerCode)
        Me.LayoutPanel.Controls.Add(Me.txtSeriesCode)
        Me.LayoutPanel.Controls.Add(Me.txtStampDuty)
        Me.LayoutPanel.Controls.Add(Me.txtTaxOffice)
        Me.LayoutPanel.Controls.Add(Me.txtTradeName)
        Me.LayoutPanel.Controls.Add(Me.txtVatLabel)
        Me.LayoutPanel.Controls.Add(Me.txtVatLabelAlt)
        Me.LayoutPanel.Controls.Add(Me.txtVehicle)
        Me.LayoutPanel.Controls.Add(Me.txtWarehouseName)
        Me.LayoutPanel.Controls.Add(Me.txtWithholdingAmount)
        Me.LayoutPanel.Controls.Add(Me.UseLocalLayout)
        Me.LayoutPanel.Controls.Add(Me.chkShowPrices)
        Me.LayoutPanel.Controls.Add(Me.txtAdvancePaid)
        Me.LayoutPanel.Controls.Add(Me.dtpChequeDate)
        Me.LayoutPanel.Controls.Add(Me.txtChequeNumber)
        Me.LayoutPanel.Controls.Add(Me.IsLayerMode)
        Me.LayoutPanel.Controls.Add(Me.ShowDiscount)
        Me.LayoutPanel.Controls.Add(Me.cboBalanceMode)
        Me.LayoutPanel.Controls.Add(Me.cboCopyMode)
        Me.LayoutPanel.Controls.Add(Me.cboLineItemType)
        Me.LayoutPanel.Controls.Add(Me.chkAppendNote)
        Me.LayoutPanel.Controls.Add(Me.chkArabic)
        Me.LayoutPanel.Controls.Add(Me.chkCheque)
        Me.LayoutPanel.Controls.Add(Me.chkCombineDescription)
        Me.LayoutPanel.Controls.Add(Me.chkPrintDeliveryName)
        Me.LayoutPanel.Controls.Add(Me.chkReference)
        Me.LayoutPanel.Controls.Add(Me.chkShortLabels)
        Me.LayoutPanel.Controls.Add(Me.chkShowBalance)
        Me.LayoutPanel.Controls.Add(Me.chkShowBatch)
        Me.LayoutPanel.Controls.Add(Me.chkShowChequeDate)
        Me.LayoutPanel.Controls.Add(Me.chkShowClientCopy)
        Me.LayoutPanel.Controls.Add(Me.chkShowEmail)
        Me.LayoutPanel.Controls.Add(Me.chkShowEmployee)
        Me.LayoutPanel.Controls.Add(Me.chkShowPaymentTerms)
        Me.LayoutPanel.Controls.Add(Me.chkShowReceiptNumber)
        Me.LayoutPanel.Controls.Add(Me.chkShowSignature)
        Me.LayoutPanel.Controls.Add(Me.chkShowTax)
        Me.LayoutPanel.Controls.Add(Me.chkSmallFormat)
        Me.LayoutPanel.Controls.Add(Me.chkTaxInvoice)
        Me.LayoutPanel.Controls.Add(Me.chkUseListedAmount)
        Me.LayoutPanel.Controls.Add(Me.chk_Servicio)
        Me.LayoutPanel.Controls.Add(Me.lblDocumentTitle)
        Me.LayoutPanel.Controls.Add(Me.pnlNarration)
        Me.LayoutPanel.Controls.Add(Me.rbTaxPercent)
        Me.LayoutPanel.Controls.Add(Me.rbVatValue)
        Me.LayoutPanel.Controls.Add(Me.txtAdjustment)
        Me.LayoutPanel.Controls.Add(Me.txtCredit)
        Me.LayoutPanel.Controls.Add(Me.txtCurrency)
        Me.LayoutPanel.Controls.Add(Me.txtDesignation)
        Me.LayoutPanel.Controls.Add(Me.txtInsurance)
        Me.LayoutPanel.Controls.Add(Me.txtLineAmountUnitOfMeasurement)
        Me.LayoutPanel.Controls.Add(Me.txtQuotationNo)
        Me.LayoutPanel.Controls.Add(Me.txtREP_EMAIL)
        Me.LayoutPanel.Controls.Add(Me.txtRegistration)
        Me.LayoutPanel.Controls.Add(Me.txtRetentionAmount)
        Me.LayoutPanel.Controls.Add(Me.txtReturns)
        Me.LayoutPanel.Controls.Add(Me.txtSVC_DETAIL_DESC_ARD)
        Me.LayoutPanel.Controls.Add(Me.txtSecondTax)
        Me.LayoutPanel.Controls.Add(Me.txtServiceCode)
        Me.LayoutPanel.Controls.Add(Me.txtTariffNumber)
        '
        '_closeButton
        '
        Me._closeButton.Text = "_closeButton"
        Me._closeButton.Name = "_closeButton"
        Me._closeButton.TabIndex = 2
        '
        '_previewButton
        '
        Me._previewButton.Text = "_previewButton"
        Me._previewButton.Name = "_previewButton"
        Me._previewButton.TabIndex = 3
        '
        'PrintButton
        '
        Me.PrintButton.Text = "PrintButton"
        Me.PrintButton.Name = "PrintButton"
        '
        '_saveButton
        '
        Me._saveButton.Text = "_saveButton"
        Me._saveButton.Name = "_saveButton"
        Me._saveButton.TabIndex = 4
        '
        '_panelOne
        '
        Me._panelOne.Size = New System.Drawing.Size(110, 20)
        Me._panelOne.Name = "_panelOne"
        Me._panelOne.TabIndex = 5
        '
        '_groupBoxThree
        '
        Me._groupBoxThree.Size = New System.Drawing.Size(110, 20)
        Me._groupBoxThree.Name = "_groupBoxThree"
        Me._groupBoxThree.TabIndex = 6
        '
        '_labelSeven
        '
        Me._labelSeven.AutoSize = True
        Me._labelSeven.Text = "_labelSeven"
        Me._labelSeven.Name = "_labelSeven"
        Me._labelSeven.TabIndex = 7
        '
        '_vatRateTextBox
        '
        Me._vatRateTextBox.Name = "_vatRateTextBox"
        Me._vatRateTextBox.TabIndex = 8
        '
        '_labelTwentyFour
        '
        Me._labelTwentyFour.AutoSize = True
        Me._labelTwentyFour.Text = "_labelTwentyFour"
        Me._labelTwentyFour.Name = "_labelTwentyFour"
        Me._labelTwentyFour.TabIndex = 9
        '
        '_discountPercentTextBox
        '
        Me._discountPercentTextBox.Name = "_discountPercentTextBox"
        Me._discountPercentTextBox.TabIndex = 10
        '
        '_labelTwentyThree
        '
        Me._labelTwentyThree.AutoSize = True
        Me._labelTwentyThree.Text = "_labelTwentyThree"
        Me._labelTwentyThree.Name = "_labelTwentyThree"
        Me._labelTwentyThree.TabIndex = 11
        '
        '_labelTwentyTwo
        '
        Me._labelTwentyTwo.AutoSize = True
        Me._labelTwentyTwo.Text = "_labelTwentyTwo"
        Me._labelTwentyTwo.Name = "_labelTwentyTwo"
        Me._labelTwentyTwo.TabIndex = 12
        '
        '_labelTwentyOne
        '
        Me._labelTwentyOne.AutoSize = True
        Me._labelTwentyOne.Text = "_labelTwentyOne"
        Me._labelTwentyOne.Name = "_labelTwentyOne"
        Me._labelTwentyOne.TabIndex = 13
        '
        '_labelTwenty
        '
        Me._labelTwenty.AutoSize = True
        Me._labelTwenty.Text = "_labelTwenty"
        Me._labelTwenty.Name = "_labelTwenty"
        Me._labelTwenty.TabIndex = 14
        '
        '_netTotalTextBox
        '
        Me._netTotalTextBox.Name = "_netTotalTextBox"
        Me._netTotalTextBox.TabIndex = 15
        '
        '_vatTextBox
        '
        Me._vatTextBox.Name = "_vatTextBox"
        Me._vatTextBox.TabIndex = 16
        '
        '_specialDiscountTextBox
        '
        Me._specialDiscountTextBox.Name = "_specialDiscountTextBox"
        Me._specialDiscountTextBox.TabIndex = 17
        '
        '_discountTextBox
        '
        Me._discountTextBox.Name = "_discountTextBox"
        Me._discountTextBox.TabIndex = 18
        '
        '_labelNineteen
        '
        Me._labelNineteen.AutoSize = True
        Me._labelNineteen.Text = "_labelNineteen"
        Me._labelNineteen.Name = "_labelNineteen"
        Me._labelNineteen.TabIndex = 19
        '
        '_grandTotalTextBox
        '
        Me._grandTotalTextBox.Name = "_grandTotalTextBox"
        Me._grandTotalTextBox.TabIndex = 20
        '
        '_labelEight
        '
        Me._labelEight.AutoSize = True
        Me._labelEight.Text = "_labelEight"
        Me._labelEight.Name = "_labelEight"
        Me._labelEight.TabIndex = 21
        '
        '_datePaidPicker
        '
        Me._datePaidPicker.Name = "_datePaidPicker"
        Me._datePaidPicker.TabIndex = 22
        '
        '_paidStatusCheckBox
        '
        Me._paidStatusCheckBox.AutoSize = True
        Me._paidStatusCheckBox.Text = "_paidStatusCheckBox"
        Me._paidStatusCheckBox.Name = "_paidStatusCheckBox"
        Me._paidStatusCheckBox.TabIndex = 23
        '
        '_printRemarkCheckBox
        '
        Me._printRemarkCheckBox.AutoSize = True
        Me._printRemarkCheckBox.Text = "_printRemarkCheckBox"
        Me._printRemarkCheckBox.Name = "_printRemarkCheckBox"
        Me._printRemarkCheckBox.TabIndex = 24
        '
        '_remarkTextBox
        '
        Me._remarkTextBox.Name = "_remarkTextBox"
        Me._remarkTextBox.TabIndex = 25
        '
        '_labelFour
        '
        Me._labelFour.AutoSize = True
        Me._labelFour.Text = "_labelFour"
        Me._labelFour.Name = "_labelFour"
        Me._labelFour.TabIndex = 26
        '
        '_groupBoxTwo
        '
        Me._groupBoxTwo.Size = New System.Drawing.Size(110, 20)
        Me._groupBoxTwo.Name = "_groupBoxTwo"
        Me._groupBoxTwo.TabIndex = 27
        '
        '_discountPercentRadio
        '
        Me._discountPercentRadio.AutoSize = True
        Me._discountPercentRadio.Text = "_discountPercentRadio"
        Me._discountPercentRadio.Name = "_discountPercentRadio"
        Me._discountPercentRadio.TabIndex = 28
        '
        '_discountBahtRadio
        '
        Me._discountBahtRadio.AutoSize = True
        Me._discountBahtRadio.Text = "_discountBahtRadio"
        Me._discountBahtRadio.Name = "_discountBahtRadio"
        Me._discountBahtRadio.TabIndex = 29
        '
        '_showIdCheckBox
        '
        Me._showIdCheckBox.AutoSize = True
        Me._showIdCheckBox.Text = "_showIdCheckBox"
        Me._showIdCheckBox.Name = "_showIdCheckBox"
        Me._showIdCheckBox.TabIndex = 30
        '
        '_labelTwentySix
        '
        Me._labelTwentySix.AutoSize = True
        Me._labelTwentySix.Text = "_labelTwentySix"
        Me._labelTwentySix.Name = "_labelTwentySix"
        Me._labelTwentySix.TabIndex = 31
        '
        '_searchProductButton
        '
        Me._searchProductButton.Text = "_searchProductButton"
        Me._searchProductButton.Name = "_searchProductButton"
        Me._searchProductButton.TabIndex = 32
        '
        '_labelTwelve
        '
        Me._labelTwelve.AutoSize = True
        Me._labelTwelve.Text = "_labelTwelve"
        Me._labelTwelve.Name = "_labelTwelve"
        Me._labelTwelve.TabIndex = 33
        '
        '_searchTextBox
        '
        Me._searchTextBox.Name = "_searchTextBox"
        Me._searchTextBox.TabIndex = 34
        '
        '_groupBoxOne
        '
        Me._groupBoxOne.Size = New System.Drawing.Size(110, 20)
        Me._groupBoxOne.Name = "_groupBoxOne"
        Me._groupBoxOne.TabIndex = 35
        '
        '_labelTwentyFive
        '
        Me._labelTwentyFive.AutoSize = True
        Me._labelTwentyFive.Text = "_labelTwentyFive"
        Me._labelTwentyFive.Name = "_labelTwentyFive"
        Me._labelTwentyFive.TabIndex = 36
        '
        '_labelEighteen
        '
        Me._labelEighteen.AutoSize = True
        Me._labelEighteen.Text = "_labelEighteen"
        Me._labelEighteen.Name = "_labelEighteen"
        Me._labelEighteen.TabIndex = 37
        '
        '_customerNameTextBox
        '
        Me._customerNameTextBox.Name = "_customerNameTextBox"
        Me._customerNameTextBox.TabIndex = 38
        '
        '_labelFourteen
        '
        Me._labelFourteen.AutoSize = True
        Me._labelFourteen.Text = "_labelFourteen"
        Me._labelFourteen.Name = "_labelFourteen"
        Me._labelFourteen.TabIndex = 39
        '
        '_customerTaxIdTextBox
        '
        Me._customerTaxIdTextBox.Name = "_customerTaxIdTextBox"
        Me._customerTaxIdTextBox.TabIndex = 40
        '
        '_labelNine
        '
        Me._labelNine.AutoSize = True
        Me._labelNine.Text = "_labelNine"
        Me._labelNine.Name = "_labelNine"
        Me._labelNine.TabIndex = 41
        '
        '_customerIdTextBox
        '
        Me._customerIdTextBox.Name = "_customerIdTextBox"
        Me._customerIdTextBox.TabIndex = 42
        '
        '_facsimileTextBox
        '
        Me._facsimileTextBox.Name = "_facsimileTextBox"
        Me._facsimileTextBox.TabIndex = 43
        '
        '_labelSix
        '
        Me._labelSix.AutoSize = True
        Me._labelSix.Text = "_labelSix"
        Me._labelSix.Name = "_labelSix"
        Me._labelSix.TabIndex = 44
        '
        '_labelFive
        '
        Me._labelFive.AutoSize = True
        Me._labelFive.Text = "_labelFive"
        Me._labelFive.Name = "_labelFive"
        Me._labelFive.TabIndex = 45
        '
        '_telephoneTextBox
        '
        Me._telephoneTextBox.Name = "_telephoneTextBox"
        Me._telephoneTextBox.TabIndex = 46
        '
        '_searchCustomerButton
        '
        Me._searchCustomerButton.Text = "_searchCustomerButton"
        Me._searchCustomerButton.Name = "_searchCustomerButton"
        Me._searchCustomerButton.TabIndex = 47
        '
        '_addressTextBox
        '
        Me._addressTextBox.Name = "_addressTextBox"
        Me._addressTextBox.TabIndex = 48
        '
        '_labelTwo
        '
        Me._labelTwo.AutoSize = True
        Me._labelTwo.Text = "_labelTwo"
        Me._labelTwo.Name = "_labelTwo"
        Me._labelTwo.TabIndex = 49
        '
        '_autoIdCheckBox
        '
        Me._autoIdCheckBox.AutoSize = True
        Me._autoIdCheckBox.Text = "_autoIdCheckBox"
        Me._autoIdCheckBox.Name = "_autoIdCheckBox"
        Me._autoIdCheckBox.TabIndex = 50
        '
        '_invoiceIdTextBox
        '
        Me._invoiceIdTextBox.Name = "_invoiceIdTextBox"
        Me._invoiceIdTextBox.TabIndex = 51
        '
        '_labelOne
        '
        Me._labelOne.AutoSize = True
        Me._labelOne.Text = "_labelOne"
        Me._labelOne.Name = "_labelOne"
        Me._labelOne.TabIndex = 52
        '
        '_groupBoxFour
        '
        Me._groupBoxFour.Size = New System.Drawing.Size(110, 20)
        Me._groupBoxFour.Name = "_groupBoxFour"
        Me._groupBoxFour.TabIndex = 53
        '
        '_bankRefTextBox
        '
        Me._bankRefTextBox.Name = "_bankRefTextBox"
        Me._bankRefTextBox.TabIndex = 54
        '
        '_labelTwentyEight
        '
        Me._labelTwentyEight.AutoSize = True
        Me._labelTwentyEight.Text = "_labelTwentyEight"
        Me._labelTwentyEight.Name = "_labelTwentyEight"
        Me._labelTwentyEight.TabIndex = 55
        '
        '_labelTwentySeven
        '
        Me._labelTwentySeven.AutoSize = True
        Me._labelTwentySeven.Text = "_labelTwentySeven"
        Me._labelTwentySeven.Name = "_labelTwentySeven"
        Me._labelTwentySeven.TabIndex = 56
        '
        '_employeeNameTextBox
        '
        Me._employeeNameTextBox.Name = "_employeeNameTextBox"
        Me._employeeNameTextBox.TabIndex = 57
        '
        '_employeeButton
        '
        Me._employeeButton.Text = "_employeeButton"
        Me._employeeButton.Name = "_employeeButton"
        Me._employeeButton.TabIndex = 58
        '
        '_labelThirteen
        '
        Me._labelThirteen.AutoSize = True
        Me._labelThirteen.Text = "_labelThirteen"
        Me._labelThirteen.Name = "_labelThirteen"
        Me._labelThirteen.TabIndex = 59
        '
        '_paperSizeComboBox
        '
        Me._paperSizeComboBox.Name = "_paperSizeComboBox"
        Me._paperSizeComboBox.TabIndex = 60
        '
        '_printFormatComboBox
        '
        Me._printFormatComboBox.Name = "_printFormatComboBox"
        Me._printFormatComboBox.TabIndex = 61
        '
        '_taxTypeComboBox
        '
        Me._taxTypeComboBox.Name = "_taxTypeComboBox"
        Me._taxTypeComboBox.TabIndex = 62
        '
        '_paymentTypeComboBox
        '
        Me._paymentTypeComboBox.Name = "_paymentTypeComboBox"
        Me._paymentTypeComboBox.TabIndex = 63
        '
        '_labelSeventeen
        '
        Me._labelSeventeen.AutoSize = True
        Me._labelSeventeen.Text = "_labelSeventeen"
        Me._labelSeventeen.Name = "_labelSeventeen"
        Me._labelSeventeen.TabIndex = 64
        '
        '_labelSixteen
        '
        Me._labelSixteen.AutoSize = True
        Me._labelSixteen.Text = "_labelSixteen"
        Me._labelSixteen.Name = "_labelSixteen"
        Me._labelSixteen.TabIndex = 65
        '
        '_labelFifteen
        '
        Me._labelFifteen.AutoSize = True
        Me._labelFifteen.Text = "_labelFifteen"
        Me._labelFifteen.Name = "_labelFifteen"
        Me._labelFifteen.TabIndex = 66
        '
        '_labelEleven
        '
        Me._labelEleven.AutoSize = True
        Me._labelEleven.Text = "_labelEleven"
        Me._labelEleven.Name = "_labelEleven"
        Me._labelEleven.TabIndex = 67
        '
        '_labelTen
        '
        Me._labelTen.AutoSize = True
        Me._labelTen.Text = "_labelTen"
        Me._labelTen.Name = "_labelTen"
        Me._labelTen.TabIndex = 68
        '
        '_dateDuePicker
        '
        Me._dateDuePicker.Name = "_dateDuePicker"
        Me._dateDuePicker.TabIndex = 69
        '
        '_dateInvoicePicker
        '
        Me._dateInvoicePicker.Name = "_dateInvoicePicker"
        Me._dateInvoicePicker.TabIndex = 70
        '
        '_labelThree
        '
        Me._labelThree.AutoSize = True
        Me._labelThree.Text = "_labelThree"
        Me._labelThree.Name = "_labelThree"
        Me._labelThree.TabIndex = 71
        '
        '_bankBranchTextBox
        '
        Me._bankBranchTextBox.Name = "_bankBranchTextBox"
        Me._bankBranchTextBox.TabIndex = 72
        '
        '_labelTwentyNine
        '
        Me._labelTwentyNine.AutoSize = True
        Me._labelTwentyNine.Text = "_labelTwentyNine"
        Me._labelTwentyNine.Name = "_labelTwentyNine"
        Me._labelTwentyNine.TabIndex = 73
        '
        '_bankButton
        '
        Me._bankButton.Text = "_bankButton"
        Me._bankButton.Name = "_bankButton"
        Me._bankButton.TabIndex = 74
        '
        '_bankComboBox
        '
        Me._bankComboBox.Name = "_bankComboBox"
        Me._bankComboBox.TabIndex = 75
        '
        '_labelThirty
        '
        Me._labelThirty.AutoSize = True
        Me._labelThirty.Text = "_labelThirty"
        Me._labelThirty.Name = "_labelThirty"
        Me._labelThirty.TabIndex = 76
        '
        '_showLogoCheckBox
        '
        Me._showLogoCheckBox.AutoSize = True
        Me._showLogoCheckBox.Text = "_showLogoCheckBox"
        Me._showLogoCheckBox.Name = "_showLogoCheckBox"
        Me._showLogoCheckBox.TabIndex = 77
        '
        '_headerInvoiceTextBox
        '
        Me._headerInvoiceTextBox.Name = "_headerInvoiceTextBox"
        Me._headerInvoiceTextBox.TabIndex = 78
        '
        '_referenceDocTextBox
        '
        Me._referenceDocTextBox.Name = "_referenceDocTextBox"
        Me._referenceDocTextBox.TabIndex = 79
        '
        '_labelThirtyOne
        '
        Me._labelThirtyOne.AutoSize = True
        Me._labelThirtyOne.Text = "_labelThirtyOne"
        Me._labelThirtyOne.Name = "_labelThirtyOne"
        Me._labelThirtyOne.TabIndex = 80
        '
        '_productCheckBox
        '
        Me._productCheckBox.AutoSize = True
        Me._productCheckBox.Text = "_productCheckBox"
        Me._productCheckBox.Name = "_productCheckBox"
        Me._productCheckBox.TabIndex = 81
        '
        '_dateDueCheckBox
        '
        Me._dateDueCheckBox.AutoSize = True
        Me._dateDueCheckBox.Text = "_dateDueCheckBox"
        Me._dateDueCheckBox.Name = "_dateDueCheckBox"
        Me._dateDueCheckBox.TabIndex = 82
        '
        '_printBarcodeCheckBox
        '
        Me._printBarcodeCheckBox.AutoSize = True
        Me._printBarcodeCheckBox.Text = "_printBarcodeCheckBox"
        Me._printBarcodeCheckBox.Name = "_printBarcodeCheckBox"
        Me._printBarcodeCheckBox.TabIndex = 83
        '
        '_dateInvoiceCheckBox
        '
        Me._dateInvoiceCheckBox.AutoSize = True
        Me._dateInvoiceCheckBox.Text = "_dateInvoiceCheckBox"
        Me._dateInvoiceCheckBox.Name = "_dateInvoiceCheckBox"
        Me._dateInvoiceCheckBox.TabIndex = 84
        '
        '_headerInvoiceCopyTextBox
        '
        Me._headerInvoiceCopyTextBox.Name = "_headerInvoiceCopyTextBox"
        Me._headerInvoiceCopyTextBox.TabIndex = 85
        '
        '_labelThirtyThree
        '
        Me._labelThirtyThree.AutoSize = True
        Me._labelThirtyThree.Text = "_labelThirtyThree"
        Me._labelThirtyThree.Name = "_labelThirtyThree"
        Me._labelThirtyThree.TabIndex = 86
        '
        '_labelThirtyTwo
        '
        Me._labelThirtyTwo.AutoSize = True
        Me._labelThirtyTwo.Text = "_labelThirtyTwo"
        Me._labelThirtyTwo.Name = "_labelThirtyTwo"
        Me._labelThirtyTwo.TabIndex = 87
        '
        '_labelThirtyFour
        '
        Me._labelThirtyFour.AutoSize = True
        Me._labelThirtyFour.Text = "_labelThirtyFour"
        Me._labelThirtyFour.Name = "_labelThirtyFour"
        Me._labelThirtyFour.TabIndex = 88
        '
        '_headerBillOneTextBox
        '
        Me._headerBillOneTextBox.Name = "_headerBillOneTextBox"
        Me._headerBillOneTextBox.TabIndex = 89
        '
        '_headerBillOneCheckBox
        '
        Me._headerBillOneCheckBox.AutoSize = True
        Me._headerBillOneCheckBox.Text = "_headerBillOneCheckBox"
        Me._headerBillOneCheckBox.Name = "_headerBillOneCheckBox"
        Me._headerBillOneCheckBox.TabIndex = 90
        '
        '_englishCheckBox
        '
        Me._englishCheckBox.AutoSize = True
        Me._englishCheckBox.Text = "_englishCheckBox"
        Me._englishCheckBox.Name = "_englishCheckBox"
        Me._englishCheckBox.TabIndex = 91
        '
        '_conditionTextBox
        '
        Me._conditionTextBox.Name = "_conditionTextBox"
        Me._conditionTextBox.TabIndex = 92
        '
        '_conditionLabel
        '
        Me._conditionLabel.AutoSize = True
        Me._conditionLabel.Text = "_conditionLabel"
        Me._conditionLabel.Name = "_conditionLabel"
        Me._conditionLabel.TabIndex = 93
        '
        '_vatIncludeCheckBox
        '
        Me._vatIncludeCheckBox.AutoSize = True
        Me._vatIncludeCheckBox.Text = "_vatIncludeCheckBox"
        Me._vatIncludeCheckBox.Name = "_vatIncludeCheckBox"
        Me._vatIncludeCheckBox.TabIndex = 94
        '
        '_printCoverPageButton
        '
        Me._printCoverPageButton.Text = "_printCoverPageButton"
        Me._printCoverPageButton.Name = "_printCoverPageButton"
        Me._printCoverPageButton.TabIndex = 95
        '
        '_postCodeTextBox
        '
        Me._postCodeTextBox.Name = "_postCodeTextBox"
        Me._postCodeTextBox.TabIndex = 96
        '
        '_quantityTextBox
        '
        Me._quantityTextBox.Name = "_quantityTextBox"
        Me._quantityTextBox.TabIndex = 97
        '
        '_groupBoxFive
        '
        Me._groupBoxFive.Size = New System.Drawing.Size(110, 20)
        Me._groupBoxFive.Name = "_groupBoxFive"
        Me._groupBoxFive.TabIndex = 98
        '
        '_customerPhoneTextBox
        '
        Me._customerPhoneTextBox.Name = "_customerPhoneTextBox"
        Me._customerPhoneTextBox.TabIndex = 99
        '
        '_labelThirtyFive
        '
        Me._labelThirtyFive.AutoSize = True
        Me._labelThirtyFive.Text = "_labelThirtyFive"
        Me._labelThirtyFive.Name = "_labelThirtyFive"
        Me._labelThirtyFive.TabIndex = 100
        '
        '_customerPostCodeTextBox
        '
        Me._customerPostCodeTextBox.Name = "_customerPostCodeTextBox"
        Me._customerPostCodeTextBox.TabIndex = 101
        '
        '_labelThirtySix
        '
        Me._labelThirtySix.AutoSize = True
        Me._labelThirtySix.Text = "_labelThirtySix"
        Me._labelThirtySix.Name = "_labelThirtySix"
        Me._labelThirtySix.TabIndex = 102
        '
        '_customerAmphurTextBox
        '
        Me._customerAmphurTextBox.Name = "_customerAmphurTextBox"
        Me._customerAmphurTextBox.TabIndex = 103
        '
        '_customerAddressTextBox
        '
        Me._customerAddressTextBox.Name = "_customerAddressTextBox"
        Me._customerAddressTextBox.TabIndex = 104
        '
        '_labelThirtySeven
        '
        Me._labelThirtySeven.AutoSize = True
        Me._labelThirtySeven.Text = "_labelThirtySeven"
        Me._labelThirtySeven.Name = "_labelThirtySeven"
        Me._labelThirtySeven.TabIndex = 105
        '
        '_labelThirtyEight
        '
        Me._labelThirtyEight.AutoSize = True
        Me._labelThirtyEight.Text = "_labelThirtyEight"
        Me._labelThirtyEight.Name = "_labelThirtyEight"
        Me._labelThirtyEight.TabIndex = 106
        '
        '_labelThirtyNine
        '
        Me._labelThirtyNine.AutoSize = True
        Me._labelThirtyNine.Text = "_labelThirtyNine"
        Me._labelThirtyNine.Name = "_labelThirtyNine"
        Me._labelThirtyNine.TabIndex = 107
        '
        '_customerFullNameTextBox
        '
        Me._customerFullNameTextBox.Name = "_customerFullNameTextBox"
        Me._customerFullNameTextBox.TabIndex = 108
        '
        '_labelForty
        '
        Me._labelForty.AutoSize = True
        Me._labelForty.Text = "_labelForty"
        Me._labelForty.Name = "_labelForty"
        Me._labelForty.TabIndex = 109
        '
        '_customerProvinceTextBox
        '
        Me._customerProvinceTextBox.Name = "_customerProvinceTextBox"
        Me._customerProvinceTextBox.TabIndex = 110
        '
        '_customerEnglishCheckBox
        '
        Me._customerEnglishCheckBox.AutoSize = True
        Me._customerEnglishCheckBox.Text = "_customerEnglishCheckBox"
        Me._customerEnglishCheckBox.Name = "_customerEnglishCheckBox"
        Me._customerEnglishCheckBox.TabIndex = 111
        '
        '_bangkokCheckBox
        '
        Me._bangkokCheckBox.AutoSize = True
        Me._bangkokCheckBox.Text = "_bangkokCheckBox"
        Me._bangkokCheckBox.Name = "_bangkokCheckBox"
        Me._bangkokCheckBox.TabIndex = 112
        '
        '_printFragileCheckBox
        '
        Me._printFragileCheckBox.AutoSize = True
        Me._printFragileCheckBox.Text = "_printFragileCheckBox"
        Me._printFragileCheckBox.Name = "_printFragileCheckBox"
        Me._printFragileCheckBox.TabIndex = 113
        '
        '_paperFormButton
        '
        Me._paperFormButton.Text = "_paperFormButton"
        Me._paperFormButton.Name = "_paperFormButton"
        Me._paperFormButton.TabIndex = 114
        '
        '_printNetTotalCheckBox
        '
        Me._printNetTotalCheckBox.AutoSize = True
        Me._printNetTotalCheckBox.Text = "_printNetTotalCheckBox"
        Me._printNetTotalCheckBox.Name = "_printNetTotalCheckBox"
        Me._printNetTotalCheckBox.TabIndex = 115
        '
        '_payMethodComboBox
        '
        Me._payMethodComboBox.Name = "_payMethodComboBox"
        Me._payMethodComboBox.TabIndex = 116
        '
        '_labelFortyOne
        '
        Me._labelFortyOne.AutoSize = True
        Me._labelFortyOne.Text = "_labelFortyOne"
        Me._labelFortyOne.Name = "_labelFortyOne"
        Me._labelFortyOne.TabIndex = 117
        '
        '_labelFortyTwo
        '
        Me._labelFortyTwo.AutoSize = True
        Me._labelFortyTwo.Text = "_labelFortyTwo"
        Me._labelFortyTwo.Name = "_labelFortyTwo"
        Me._labelFortyTwo.TabIndex = 118
        '
        '_chkPrintMoney
        '
        Me._chkPrintMoney.AutoSize = True
        Me._chkPrintMoney.Text = "_chkPrintMoney"
        Me._chkPrintMoney.Name = "_chkPrintMoney"
        Me._chkPrintMoney.TabIndex = 119
        '
        '_signMoneyTextBox
        '
        Me._signMoneyTextBox.Name = "_signMoneyTextBox"
        Me._signMoneyTextBox.TabIndex = 120
        '
        '_calDateTextBox
        '
        Me._calDateTextBox.Name = "_calDateTextBox"
        Me._calDateTextBox.TabIndex = 121
        '
        '_chkShowDetail
        '
        Me._chkShowDetail.AutoSize = True
        Me._chkShowDetail.Text = "_chkShowDetail"
        Me._chkShowDetail.Name = "_chkShowDetail"
        Me._chkShowDetail.TabIndex = 122
        '
        '_chkPrintDescription
        '
        Me._chkPrintDescription.AutoSize = True
        Me._chkPrintDescription.Text = "_chkPrintDescription"
        Me._chkPrintDescription.Name = "_chkPrintDescription"
        Me._chkPrintDescription.TabIndex = 123
        '
        '_chkManual
        '
        Me._chkManual.AutoSize = True
        Me._chkManual.Text = "_chkManual"
        Me._chkManual.Name = "_chkManual"
        Me._chkManual.TabIndex = 124
        '
        '_lblManual
        '
        Me._lblManual.AutoSize = True
        Me._lblManual.Text = "_lblManual"
        Me._lblManual.Name = "_lblManual"
        Me._lblManual.TabIndex = 125
        '
        '_label43
        '
        Me._label43.AutoSize = True
        Me._label43.Text = "_label43"
        Me._label43.Name = "_label43"
        Me._label43.TabIndex = 126
        '
        '_btnMoveUp
        '
        Me._btnMoveUp.Text = "_btnMoveUp"
        Me._btnMoveUp.Name = "_btnMoveUp"
        Me._btnMoveUp.TabIndex = 127
        '
        '_btnMoveDown
        '
        Me._btnMoveDown.Text = "_btnMoveDown"
        Me._btnMoveDown.Name = "_btnMoveDown"
        Me._btnMoveDown.TabIndex = 128
        '
        'btnDelete
        '
        Me.btnDelete.Text = "btnDelete"
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 129
        '
        'btnEdit
        '
        Me.btnEdit.Text = "btnEdit"
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabIndex = 130
        '
        'btnNew
        '
        Me.btnNew.Text = "btnNew"
        Me.btnNew.Name = "btnNew"
        Me.btnNew.TabIndex = 131
        '
        'cbCurrency
        '
        Me.cbCurrency.Name = "cbCurrency"
        Me.cbCurrency.TabIndex = 132
        '
        'cbCustomers
        '
        Me.cbCustomers.Name = "cbCustomers"
        Me.cbCustomers.TabIndex = 133
        '
        'cbDispatchMode
        '
        Me.cbDispatchMode.Name = "cbDispatchMode"
        Me.cbDispatchMode.TabIndex = 134
        '
        'cbOrientation
        '
        Me.cbOrientation.AutoSize = True
        Me.cbOrientation.Text = "cbOrientation"
        Me.cbOrientation.Name = "cbOrientation"
        Me.cbOrientation.TabIndex = 135
        '
        'cbPayTerm
        '
        Me.cbPayTerm.Name = "cbPayTerm"
        Me.cbPayTerm.TabIndex = 136
        '
        'cbPlaceOfSupply
        '
        Me.cbPlaceOfSupply.Name = "cbPlaceOfSupply"
        Me.cbPlaceOfSupply.TabIndex = 137
        '
        'cbShowStatus
        '
        Me.cbShowStatus.AutoSize = True
        Me.cbShowStatus.Text = "cbShowStatus"
        Me.cbShowStatus.Name = "cbShowStatus"
        Me.cbShowStatus.TabIndex = 138
        '
        'cbTransportMode
        '
        Me.cbTransportMode.Name = "cbTransportMode"
        Me.cbTransportMode.TabIndex = 139
        '
        'cboUnit
        '
        Me.cboUnit.Name = "cboUnit"
        Me.cboUnit.TabIndex = 140
        '
        'chkAutoCalculate
        '
        Me.chkAutoCalculate.AutoSize = True
        Me.chkAutoCalculate.Text = "chkAutoCalculate"
        Me.chkAutoCalculate.Name = "chkAutoCalculate"
        Me.chkAutoCalculate.TabIndex = 141
        '
        'chkCash
        '
        Me.chkCash.AutoSize = True
        Me.chkCash.Text = "chkCash"
        Me.chkCash.Name = "chkCash"
        Me.chkCash.TabIndex = 142
        '
        'chkCommission
        '
        Me.chkCommission.AutoSize = True
        Me.chkCommission.Text = "chkCommission"
        Me.chkCommission.Name = "chkCommission"
        Me.chkCommission.TabIndex = 143
        '
        'chkConfirm
        '
        Me.chkConfirm.AutoSize = True
        Me.chkConfirm.Text = "chkConfirm"
        Me.chkConfirm.Name = "chkConfirm"
        Me.chkConfirm.TabIndex = 144
        '
        'chkDiscount
        '
        Me.chkDiscount.AutoSize = True
        Me.chkDiscount.Text = "chkDiscount"
        Me.chkDiscount.Name = "chkDiscount"
        Me.chkDiscount.TabIndex = 145
        '
        'chkDiscountAmount
        '
        Me.chkDiscountAmount.AutoSize = True
        Me.chkDiscountAmount.Text = "chkDiscountAmount"
        Me.chkDiscountAmount.Name = "chkDiscountAmount"
        Me.chkDiscountAmount.TabIndex = 146
        '
        'chkEmailed
        '
        Me.chkEmailed.AutoSize = True
        Me.chkEmailed.Text = "chkEmailed"
        Me.chkEmailed.Name = "chkEmailed"
        Me.chkEmailed.TabIndex = 147
        '
        'chkInvoiceHideTotal
        '
        Me.chkInvoiceHideTotal.AutoSize = True
        Me.chkInvoiceHideTotal.Text = "chkInvoiceHideTotal"
        Me.chkInvoiceHideTotal.Name = "chkInvoiceHideTotal"
        Me.chkInvoiceHideTotal.TabIndex = 148
        '
        'chkNumericOnly
        '
        Me.chkNumericOnly.AutoSize = True
        Me.chkNumericOnly.Text = "chkNumericOnly"
        Me.chkNumericOnly.Name = "chkNumericOnly"
        Me.chkNumericOnly.TabIndex = 149
        '
        'chkPosted
        '
        Me.chkPosted.AutoSize = True
        Me.chkPosted.Text = "chkPosted"
        Me.chkPosted.Name = "chkPosted"
        Me.chkPosted.TabIndex = 150
        '
        'chkPrintShipTo
        '
        Me.chkPrintShipTo.AutoSize = True
        Me.chkPrintShipTo.Text = "chkPrintShipTo"
        Me.chkPrintShipTo.Name = "chkPrintShipTo"
        Me.chkPrintShipTo.TabIndex = 151
        '
        'chkPrinted
        '
        Me.chkPrinted.AutoSize = True
        Me.chkPrinted.Text = "chkPrinted"
        Me.chkPrinted.Name = "chkPrinted"
        Me.chkPrinted.TabIndex = 152
        '
        'chkRecurring
        '
        Me.chkRecurring.AutoSize = True
        Me.chkRecurring.Text = "chkRecurring"
        Me.chkRecurring.Name = "chkRecurring"
        Me.chkRecurring.TabIndex = 153
        '
        'chkReverseCharge
        '
        Me.chkReverseCharge.AutoSize = True
        Me.chkReverseCharge.Text = "chkReverseCharge"
        Me.chkReverseCharge.Name = "chkReverseCharge"
        Me.chkReverseCharge.TabIndex = 154
        '
        'chkRoundTotals
        '
        Me.chkRoundTotals.AutoSize = True
        Me.chkRoundTotals.Text = "chkRoundTotals"
        Me.chkRoundTotals.Name = "chkRoundTotals"
        Me.chkRoundTotals.TabIndex = 155
        '
        'chkSearchMode
        '
        Me.chkSearchMode.AutoSize = True
        Me.chkSearchMode.Text = "chkSearchMode"
        Me.chkSearchMode.Name = "chkSearchMode"
        Me.chkSearchMode.TabIndex = 156
        '
        'chkSelection
        '
        Me.chkSelection.AutoSize = True
        Me.chkSelection.Text = "chkSelection"
        Me.chkSelection.Name = "chkSelection"
        Me.chkSelection.TabIndex = 157
        '
        'chkShipFormat
        '
        Me.chkShipFormat.AutoSize = True
        Me.chkShipFormat.Text = "chkShipFormat"
        Me.chkShipFormat.Name = "chkShipFormat"
        Me.chkShipFormat.TabIndex = 158
        '
        'chkShipTo
        '
        Me.chkShipTo.AutoSize = True
        Me.chkShipTo.Text = "chkShipTo"
        Me.chkShipTo.Name = "chkShipTo"
        Me.chkShipTo.TabIndex = 159
        '
        'chkShipped
        '
        Me.chkShipped.AutoSize = True
        Me.chkShipped.Text = "chkShipped"
        Me.chkShipped.Name = "chkShipped"
        Me.chkShipped.TabIndex = 160
        '
        'chkShowColumns
        '
        Me.chkShowColumns.AutoSize = True
        Me.chkShowColumns.Text = "chkShowColumns"
        Me.chkShowColumns.Name = "chkShowColumns"
        Me.chkShowColumns.TabIndex = 161
        '
        'chkShowCost
        '
        Me.chkShowCost.AutoSize = True
        Me.chkShowCost.Text = "chkShowCost"
        Me.chkShowCost.Name = "chkShowCost"
        Me.chkShowCost.TabIndex = 162
        '
        'chkShowOriginalQty
        '
        Me.chkShowOriginalQty.AutoSize = True
        Me.chkShowOriginalQty.Text = "chkShowOriginalQty"
        Me.chkShowOriginalQty.Name = "chkShowOriginalQty"
        Me.chkShowOriginalQty.TabIndex = 163
        '
        'chkSource
        '
        Me.chkSource.AutoSize = True
        Me.chkSource.Text = "chkSource"
        Me.chkSource.Name = "chkSource"
        Me.chkSource.TabIndex = 164
        '
        'chkTarget
        '
        Me.chkTarget.AutoSize = True
        Me.chkTarget.Text = "chkTarget"
        Me.chkTarget.Name = "chkTarget"
        Me.chkTarget.TabIndex = 165
        '
        'chkTaxExempt
        '
        Me.chkTaxExempt.AutoSize = True
        Me.chkTaxExempt.Text = "chkTaxExempt"
        Me.chkTaxExempt.Name = "chkTaxExempt"
        Me.chkTaxExempt.TabIndex = 166
        '
        'chkToggleOption
        '
        Me.chkToggleOption.AutoSize = True
        Me.chkToggleOption.Text = "chkToggleOption"
        Me.chkToggleOption.Name = "chkToggleOption"
        Me.chkToggleOption.TabIndex = 167
        '
        'chkVoid
        '
        Me.chkVoid.AutoSize = True
        Me.chkVoid.Text = "chkVoid"
        Me.chkVoid.Name = "chkVoid"
        Me.chkVoid.TabIndex = 168
        '
        'cmbInvoiceStatus
        '
        Me.cmbInvoiceStatus.Name = "cmbInvoiceStatus"
        Me.cmbInvoiceStatus.TabIndex = 169
        '
        'cmbInvoiceType
        '
        Me.cmbInvoiceType.Name = "cmbInvoiceType"
        Me.cmbInvoiceType.TabIndex = 170
        '
        'cmbMaxNumOfCopiesReceipt
        '
        Me.cmbMaxNumOfCopiesReceipt.Name = "cmbMaxNumOfCopiesReceipt"
        Me.cmbMaxNumOfCopiesReceipt.TabIndex = 171
        '
        'cmbParty
        '
        Me.cmbParty.Name = "cmbParty"
        Me.cmbParty.TabIndex = 172
        '
        'cmbSalesRep
        '
        Me.cmbSalesRep.Name = "cmbSalesRep"
        Me.cmbSalesRep.TabIndex = 173
        '
        'cmbShipVia
        '
        Me.cmbShipVia.Name = "cmbShipVia"
        Me.cmbShipVia.TabIndex = 174
        '
        'cmbStatus
        '
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.TabIndex = 175
        '
        'cmbTerms
        '
        Me.cmbTerms.Name = "cmbTerms"
        Me.cmbTerms.TabIndex = 176
        '
        'ctlToggleTarget
        '
        Me.ctlToggleTarget.Size = New System.Drawing.Size(110, 20)
        Me.ctlToggleTarget.Name = "ctlToggleTarget"
        Me.ctlToggleTarget.TabIndex = 177
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.TabIndex = 178
        '
        'dtpShipDate
        '
        Me.dtpShipDate.Name = "dtpShipDate"
        Me.dtpShipDate.TabIndex = 179
        '
        'dtpToDate
        '
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.TabIndex = 180
        '
        'lblCountryCode
        '
        Me.lblCountryCode.AutoSize = True
        Me.lblCountryCode.Text = "lblCountryCode"
        Me.lblCountryCode.Name = "lblCountryCode"
        Me.lblCountryCode.TabIndex = 181
        '
        'lblCustomerName
        '
        Me.lblCustomerName.AutoSize = True
        Me.lblCustomerName.Text = "lblCustomerName"
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.TabIndex = 182
        '
        'lblDayDifference
        '
        Me.lblDayDifference.AutoSize = True
        Me.lblDayDifference.Text = "lblDayDifference"
        Me.lblDayDifference.Name = "lblDayDifference"
        Me.lblDayDifference.TabIndex = 183
        '
        'lblDueDays
        '
        Me.lblDueDays.AutoSize = True
        Me.lblDueDays.Text = "lblDueDays"
        Me.lblDueDays.Name = "lblDueDays"
        Me.lblDueDays.TabIndex = 184
        '
        'pnlAddress
        '
        Me.pnlAddress.Size = New System.Drawing.Size(110, 20)
        Me.pnlAddress.Name = "pnlAddress"
        Me.pnlAddress.TabIndex = 185
        '
        'pnlFIscalStamp
        '
        Me.pnlFIscalStamp.Size = New System.Drawing.Size(110, 20)
        Me.pnlFIscalStamp.Name = "pnlFIscalStamp"
        Me.pnlFIscalStamp.TabIndex = 186
        '
        'pnlPayment
        '
        Me.pnlPayment.Size = New System.Drawing.Size(110, 20)
        Me.pnlPayment.Name = "pnlPayment"
        Me.pnlPayment.TabIndex = 187
        '
        'rdoTaxExclusive
        '
        Me.rdoTaxExclusive.AutoSize = True
        Me.rdoTaxExclusive.Text = "rdoTaxExclusive"
        Me.rdoTaxExclusive.Name = "rdoTaxExclusive"
        Me.rdoTaxExclusive.TabIndex = 188
        '
        'rdoTaxInclusive
        '
        Me.rdoTaxInclusive.AutoSize = True
        Me.rdoTaxInclusive.Text = "rdoTaxInclusive"
        Me.rdoTaxInclusive.Name = "rdoTaxInclusive"
        Me.rdoTaxInclusive.TabIndex = 189
        '
        'txtAddressLine1
        '
        Me.txtAddressLine1.Name = "txtAddressLine1"
        Me.txtAddressLine1.TabIndex = 190
        '
        'txtAddressLine2
        '
        Me.txtAddressLine2.Name = "txtAddressLine2"
        Me.txtAddressLine2.TabIndex = 191
        '
        'txtAddressLine3
        '
        Me.txtAddressLine3.Name = "txtAddressLine3"
        Me.txtAddressLine3.TabIndex = 192
        '
        'txtAddressLine4
        '
        Me.txtAddressLine4.Name = "txtAddressLine4"
        Me.txtAddressLine4.TabIndex = 193
        '
        'txtAmount
        '
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.TabIndex = 194
        '
        'txtAttention
        '
        Me.txtAttention.Name = "txtAttention"
        Me.txtAttention.TabIndex = 195
        '
        'txtBank
        '
        Me.txtBank.Name = "txtBank"
        Me.txtBank.TabIndex = 196
        '
        'txtBankAccountNo
        '
        Me.txtBankAccountNo.Name = "txtBankAccountNo"
        Me.txtBankAccountNo.TabIndex = 197
        '
        'txtBarcode
        '
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.TabIndex = 198
        '
        'txtBuyersOdrNo
        '
        Me.txtBuyersOdrNo.Name = "txtBuyersOdrNo"
        Me.txtBuyersOdrNo.TabIndex = 199
        '
        'txtCarrier
        '
        Me.txtCarrier.Name = "txtCarrier"
        Me.txtCarrier.TabIndex = 200
        '
        'txtCheckDetails
        '
        Me.txtCheckDetails.Name = "txtCheckDetails"
        Me.txtCheckDetails.TabIndex = 201
        '
        'txtClass1
        '
        Me.txtClass1.Name = "txtClass1"
        Me.txtClass1.TabIndex = 202
        '
        'txtClass2
        '
        Me.txtClass2.Name = "txtClass2"
        Me.txtClass2.TabIndex = 203
        '
        'txtClass3
        '
        Me.txtClass3.Name = "txtClass3"
        Me.txtClass3.TabIndex = 204
        '
        'txtClass4
        '
        Me.txtClass4.Name = "txtClass4"
        Me.txtClass4.TabIndex = 205
        '
        'txtClass5
        '
        Me.txtClass5.Name = "txtClass5"
        Me.txtClass5.TabIndex = 206
        '
        'txtClass6
        '
        Me.txtClass6.Name = "txtClass6"
        Me.txtClass6.TabIndex = 207
        '
        'txtClassTotal
        '
        Me.txtClassTotal.Name = "txtClassTotal"
        Me.txtClassTotal.TabIndex = 208
        '
        'txtCode
        '
        Me.txtCode.Name = "txtCode"
        Me.txtCode.TabIndex = 209
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.TabIndex = 210
        '
        'txtCreditLimit
        '
        Me.txtCreditLimit.Name = "txtCreditLimit"
        Me.txtCreditLimit.TabIndex = 211
        '
        'txtCreditTerm
        '
        Me.txtCreditTerm.Name = "txtCreditTerm"
        Me.txtCreditTerm.TabIndex = 212
        '
        'txtCustomerRef
        '
        Me.txtCustomerRef.Name = "txtCustomerRef"
        Me.txtCustomerRef.TabIndex = 213
        '
        'txtDate
        '
        Me.txtDate.Name = "txtDate"
        Me.txtDate.TabIndex = 214
        '
        'txtDeclaration
        '
        Me.txtDeclaration.Name = "txtDeclaration"
        Me.txtDeclaration.TabIndex = 215
        '
        'txtDeliveryNoteNo
        '
        Me.txtDeliveryNoteNo.Name = "txtDeliveryNoteNo"
        Me.txtDeliveryNoteNo.TabIndex = 216
        '
        'txtDestination
        '
        Me.txtDestination.Name = "txtDestination"
        Me.txtDestination.TabIndex = 217
        '
        'txtDiscountT
        '
        Me.txtDiscountT.Name = "txtDiscountT"
        Me.txtDiscountT.TabIndex = 218
        '
        'txtDiscountU
        '
        Me.txtDiscountU.Name = "txtDiscountU"
        Me.txtDiscountU.TabIndex = 219
        '
        'txtDispatchDocNo
        '
        Me.txtDispatchDocNo.Name = "txtDispatchDocNo"
        Me.txtDispatchDocNo.TabIndex = 220
        '
        'txtFOB
        '
        Me.txtFOB.Name = "txtFOB"
        Me.txtFOB.TabIndex = 221
        '
        'txtFirstAmount
        '
        Me.txtFirstAmount.Name = "txtFirstAmount"
        Me.txtFirstAmount.TabIndex = 222
        '
        'txtFooter
        '
        Me.txtFooter.Name = "txtFooter"
        Me.txtFooter.TabIndex = 223
        '
        'txtFreight
        '
        Me.txtFreight.Name = "txtFreight"
        Me.txtFreight.TabIndex = 224
        '
        'txtItemCode
        '
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.TabIndex = 225
        '
        'txtLedger
        '
        Me.txtLedger.Name = "txtLedger"
        Me.txtLedger.TabIndex = 226
        '
        'txtMobile
        '
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.TabIndex = 227
        '
        'txtOtherReference
        '
        Me.txtOtherReference.Name = "txtOtherReference"
        Me.txtOtherReference.TabIndex = 228
        '
        'txtPANNo
        '
        Me.txtPANNo.Name = "txtPANNo"
        Me.txtPANNo.TabIndex = 229
        '
        'txtPONumber
        '
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.TabIndex = 230
        '
        'txtPhoneNo
        '
        Me.txtPhoneNo.Name = "txtPhoneNo"
        Me.txtPhoneNo.TabIndex = 231
        '
        'txtPrice
        '
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.TabIndex = 232
        '
        'txtProductCode
        '
        Me.txtProductCode.Name = "txtProductCode"
        Me.txtProductCode.TabIndex = 233
        '
        'txtRemainPayment
        '
        Me.txtRemainPayment.Name = "txtRemainPayment"
        Me.txtRemainPayment.TabIndex = 234
        '
        'NotesLabel
        '
        Me.NotesLabel.Name = "NotesLabel"
        '
        'txtRoundOff
        '
        Me.txtRoundOff.Name = "txtRoundOff"
        Me.txtRoundOff.TabIndex = 235
        '
        'txtSecondAmount
        '
        Me.txtSecondAmount.Name = "txtSecondAmount"
        Me.txtSecondAmount.TabIndex = 236
        '
        'txtSelection
        '
        Me.txtSelection.Name = "txtSelection"
        Me.txtSelection.TabIndex = 237
        '
        'txtShipAddress1
        '
        Me.txtShipAddress1.Name = "txtShipAddress1"
        Me.txtShipAddress1.TabIndex = 238
        '
        'txtShipAddress2
        '
        Me.txtShipAddress2.Name = "txtShipAddress2"
        Me.txtShipAddress2.TabIndex = 239
        '
        'txtShipAddress3
        '
        Me.txtShipAddress3.Name = "txtShipAddress3"
        Me.txtShipAddress3.TabIndex = 240
        '
        'txtTermDays
        '
        Me.txtTermDays.Name = "txtTermDays"
        Me.txtTermDays.TabIndex = 241
        '
        'txtTermsOfDelivery
        '
        Me.txtTermsOfDelivery.Name = "txtTermsOfDelivery"
        Me.txtTermsOfDelivery.TabIndex = 242
        '
        'txtTrackingNumber
        '
        Me.txtTrackingNumber.Name = "txtTrackingNumber"
        Me.txtTrackingNumber.TabIndex = 243
        '
        'txtUserField1
        '
        Me.txtUserField1.Name = "txtUserField1"
        Me.txtUserField1.TabIndex = 244
        '
        'txtUserField2
        '
        Me.txtUserField2.Name = "txtUserField2"
        Me.txtUserField2.TabIndex = 245
        '
        'txtUserField3
        '
        Me.txtUserField3.Name = "txtUserField3"
        Me.txtUserField3.TabIndex = 246
        '
        'txtdispatchedThrough
        '
        Me.txtdispatchedThrough.Name = "txtdispatchedThrough"
        Me.txtdispatchedThrough.TabIndex = 247
        '
        'cmbBillType
        '
        Me.cmbBillType.Name = "cmbBillType"
        Me.cmbBillType.TabIndex = 248
        '
        'FCP
        '
        Me.FCP.AutoSize = True
        Me.FCP.Text = "FCP"
        Me.FCP.Name = "FCP"
        Me.FCP.TabIndex = 249
        '
        'txtCountry
        '
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.TabIndex = 250
        '
        'chkFullAddress
        '
        Me.chkFullAddress.AutoSize = True
        Me.chkFullAddress.Text = "chkFullAddress"
        Me.chkFullAddress.Name = "chkFullAddress"
        Me.chkFullAddress.TabIndex = 251
        '
        'chkShowBuyerAndNet
        '
        Me.chkShowBuyerAndNet.AutoSize = True
        Me.chkShowBuyerAndNet.Text = "chkShowBuyerAndNet"
        Me.chkShowBuyerAndNet.Name = "chkShowBuyerAndNet"
        Me.chkShowBuyerAndNet.TabIndex = 252
        '
        'chkPipeSeparator
        '
        Me.chkPipeSeparator.AutoSize = True
        Me.chkPipeSeparator.Text = "chkPipeSeparator"
        Me.chkPipeSeparator.Name = "chkPipeSeparator"
        Me.chkPipeSeparator.TabIndex = 253
        '
        'txtShipVia
        '
        Me.txtShipVia.Name = "txtShipVia"
        Me.txtShipVia.TabIndex = 254
        '
        'cboCivility
        '
        Me.cboCivility.Name = "cboCivility"
        Me.cboCivility.TabIndex = 255
        '
        'cboCompany
        '
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.TabIndex = 256
        '
        'cboCopy
        '
        Me.cboCopy.Name = "cboCopy"
        Me.cboCopy.TabIndex = 257
        '
        'chkCustomLogo
        '
        Me.chkCustomLogo.AutoSize = True
        Me.chkCustomLogo.Text = "chkCustomLogo"
        Me.chkCustomLogo.Name = "chkCustomLogo"
        Me.chkCustomLogo.TabIndex = 258
        '
        'chkIsCreditNote
        '
        Me.chkIsCreditNote.AutoSize = True
        Me.chkIsCreditNote.Text = "chkIsCreditNote"
        Me.chkIsCreditNote.Name = "chkIsCreditNote"
        Me.chkIsCreditNote.TabIndex = 259
        '
        'chkShowCashier
        '
        Me.chkShowCashier.AutoSize = True
        Me.chkShowCashier.Text = "chkShowCashier"
        Me.chkShowCashier.Name = "chkShowCashier"
        Me.chkShowCashier.TabIndex = 260
        '
        'chkShowCustomer
        '
        Me.chkShowCustomer.AutoSize = True
        Me.chkShowCustomer.Text = "chkShowCustomer"
        Me.chkShowCustomer.Name = "chkShowCustomer"
        Me.chkShowCustomer.TabIndex = 261
        '
        'chkShowDeliveryDate
        '
        Me.chkShowDeliveryDate.AutoSize = True
        Me.chkShowDeliveryDate.Text = "chkShowDeliveryDate"
        Me.chkShowDeliveryDate.Name = "chkShowDeliveryDate"
        Me.chkShowDeliveryDate.TabIndex = 262
        '
        'chkShowNameCopy
        '
        Me.chkShowNameCopy.AutoSize = True
        Me.chkShowNameCopy.Text = "chkShowNameCopy"
        Me.chkShowNameCopy.Name = "chkShowNameCopy"
        Me.chkShowNameCopy.TabIndex = 263
        '
        'chkShowPaymentDate
        '
        Me.chkShowPaymentDate.AutoSize = True
        Me.chkShowPaymentDate.Text = "chkShowPaymentDate"
        Me.chkShowPaymentDate.Name = "chkShowPaymentDate"
        Me.chkShowPaymentDate.TabIndex = 264
        '
        'chkShowSerial
        '
        Me.chkShowSerial.AutoSize = True
        Me.chkShowSerial.Text = "chkShowSerial"
        Me.chkShowSerial.Name = "chkShowSerial"
        Me.chkShowSerial.TabIndex = 265
        '
        'chkShowTaxId
        '
        Me.chkShowTaxId.AutoSize = True
        Me.chkShowTaxId.Text = "chkShowTaxId"
        Me.chkShowTaxId.Name = "chkShowTaxId"
        Me.chkShowTaxId.TabIndex = 266
        '
        'chkShowTime
        '
        Me.chkShowTime.AutoSize = True
        Me.chkShowTime.Text = "chkShowTime"
        Me.chkShowTime.Name = "chkShowTime"
        Me.chkShowTime.TabIndex = 267
        '
        'chkTaxReceipt
        '
        Me.chkTaxReceipt.AutoSize = True
        Me.chkTaxReceipt.Text = "chkTaxReceipt"
        Me.chkTaxReceipt.Name = "chkTaxReceipt"
        Me.chkTaxReceipt.TabIndex = 268
        '
        'CurrencyDigits
        '
        Me.CurrencyDigits.Name = "CurrencyDigits"
        Me.CurrencyDigits.TabIndex = 269
        '
        'dtpTime
        '
        Me.dtpTime.Name = "dtpTime"
        Me.dtpTime.TabIndex = 270
        '
        'optStoredTax
        '
        Me.optStoredTax.AutoSize = True
        Me.optStoredTax.Text = "optStoredTax"
        Me.optStoredTax.Name = "optStoredTax"
        Me.optStoredTax.TabIndex = 271
        '
        'txtAdditionsValue
        '
        Me.txtAdditionsValue.Name = "txtAdditionsValue"
        Me.txtAdditionsValue.TabIndex = 272
        '
        'txtAmountInWords
        '
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.TabIndex = 273
        '
        'txtAmountPaid
        '
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.TabIndex = 274
        '
        'txtBranchAddress
        '
        Me.txtBranchAddress.Name = "txtBranchAddress"
        Me.txtBranchAddress.TabIndex = 275
        '
        'txtCompanyInfo
        '
        Me.txtCompanyInfo.Name = "txtCompanyInfo"
        Me.txtCompanyInfo.TabIndex = 276
        '
        'txtConcept
        '
        Me.txtConcept.Name = "txtConcept"
        Me.txtConcept.TabIndex = 277
        '
        'txtConceptDetail
        '
        Me.txtConceptDetail.Name = "txtConceptDetail"
        Me.txtConceptDetail.TabIndex = 278
        '
        'txtControlNo
        '
        Me.txtControlNo.Name = "txtControlNo"
        Me.txtControlNo.TabIndex = 279
        '
        'txtCustomerBranch
        '
        Me.txtCustomerBranch.Name = "txtCustomerBranch"
        Me.txtCustomerBranch.TabIndex = 280
        '
        'txtEmptyValue
        '
        Me.txtEmptyValue.Name = "txtEmptyValue"
        Me.txtEmptyValue.TabIndex = 281
        '
        'txtLoadingPlace
        '
        Me.txtLoadingPlace.Name = "txtLoadingPlace"
        Me.txtLoadingPlace.TabIndex = 282
        '
        'txtMainAddress
        '
        Me.txtMainAddress.Name = "txtMainAddress"
        Me.txtMainAddress.TabIndex = 283
        '
        'txtOtherDeduction
        '
        Me.txtOtherDeduction.Name = "txtOtherDeduction"
        Me.txtOtherDeduction.TabIndex = 284
        '
        'txtOtherTaxAmount
        '
        Me.txtOtherTaxAmount.Name = "txtOtherTaxAmount"
        Me.txtOtherTaxAmount.TabIndex = 285
        '
        'txtPayer
        '
        Me.txtPayer.Name = "txtPayer"
        Me.txtPayer.TabIndex = 286
        '
        'txtPayerId
        '
        Me.txtPayerId.Name = "txtPayerId"
        Me.txtPayerId.TabIndex = 287
        '
        'txtPaymentDetails
        '
        Me.txtPaymentDetails.Name = "txtPaymentDetails"
        Me.txtPaymentDetails.TabIndex = 288
        '
        'txtProfession
        '
        Me.txtProfession.Name = "txtProfession"
        Me.txtProfession.TabIndex = 289
        '
        'txtPurpose
        '
        Me.txtPurpose.Name = "txtPurpose"
        Me.txtPurpose.TabIndex = 290
        '
        'txtRectified
        '
        Me.txtRectified.Name = "txtRectified"
        Me.txtRectified.TabIndex = 291
        '
        'txtReference2
        '
        Me.txtReference2.Name = "txtReference2"
        Me.txtReference2.TabIndex = 292
        '
        'txtRemark2
        '
        Me.txtRemark2.Name = "txtRemark2"
        Me.txtRemark2.TabIndex = 293
        '
        'txtSellerCode
        '
        Me.txtSellerCode.Name = "txtSellerCode"
        Me.txtSellerCode.TabIndex = 294
        '
        'txtSeriesCode
        '
        Me.txtSeriesCode.Name = "txtSeriesCode"
        Me.txtSeriesCode.TabIndex = 295
        '
        'txtStampDuty
        '
        Me.txtStampDuty.Name = "txtStampDuty"
        Me.txtStampDuty.TabIndex = 296
        '
        'txtTaxOffice
        '
        Me.txtTaxOffice.Name = "txtTaxOffice"
        Me.txtTaxOffice.TabIndex = 297
        '
        'txtTradeName
        '
        Me.txtTradeName.Name = "txtTradeName"
        Me.txtTradeName.TabIndex = 298
        '
        'txtVatLabel
        '
        Me.txtVatLabel.Name = "txtVatLabel"
        Me.txtVatLabel.TabIndex = 299
        '
        'txtVatLabelAlt
        '
        Me.txtVatLabelAlt.Name = "txtVatLabelAlt"
        Me.txtVatLabelAlt.TabIndex = 300
        '
        'txtVehicle
        '
        Me.txtVehicle.Name = "txtVehicle"
        Me.txtVehicle.TabIndex = 301
        '
        'txtWarehouseName
        '
        Me.txtWarehouseName.Name = "txtWarehouseName"
        Me.txtWarehouseName.TabIndex = 302
        '
        'txtWithholdingAmount
        '
        Me.txtWithholdingAmount.Name = "txtWithholdingAmount"
        Me.txtWithholdingAmount.TabIndex = 303
        '
        'UseLocalLayout
        '
        Me.UseLocalLayout.AutoSize = True
        Me.UseLocalLayout.Text = "UseLocalLayout"
        Me.UseLocalLayout.Name = "UseLocalLayout"
        Me.UseLocalLayout.TabIndex = 304
        '
        'chkShowPrices
        '
        Me.chkShowPrices.AutoSize = True
        Me.chkShowPrices.Text = "chkShowPrices"
        Me.chkShowPrices.Name = "chkShowPrices"
        Me.chkShowPrices.TabIndex = 305
        '
        'txtAdvancePaid
        '
        Me.txtAdvancePaid.Name = "txtAdvancePaid"
        Me.txtAdvancePaid.TabIndex = 306
        '
        'dtpChequeDate
        '
        Me.dtpChequeDate.Name = "dtpChequeDate"
        Me.dtpChequeDate.TabIndex = 307
        '
        'txtChequeNumber
        '
        Me.txtChequeNumber.Name = "txtChequeNumber"
        Me.txtChequeNumber.TabIndex = 308
        '
        'IsLayerMode
        '
        Me.IsLayerMode.AutoSize = True
        Me.IsLayerMode.Text = "IsLayerMode"
        Me.IsLayerMode.Name = "IsLayerMode"
        Me.IsLayerMode.TabIndex = 309
        '
        'ShowDiscount
        '
        Me.ShowDiscount.AutoSize = True
        Me.ShowDiscount.Text = "ShowDiscount"
        Me.ShowDiscount.Name = "ShowDiscount"
        Me.ShowDiscount.TabIndex = 310
        '
        'cboBalanceMode
        '
        Me.cboBalanceMode.Name = "cboBalanceMode"
        Me.cboBalanceMode.TabIndex = 311
        '
        'cboCopyMode
        '
        Me.cboCopyMode.Name = "cboCopyMode"
        Me.cboCopyMode.TabIndex = 312
        '
        'cboLineItemType
        '
        Me.cboLineItemType.Name = "cboLineItemType"
        Me.cboLineItemType.TabIndex = 313
        '
        'chkAppendNote
        '
        Me.chkAppendNote.AutoSize = True
        Me.chkAppendNote.Text = "chkAppendNote"
        Me.chkAppendNote.Name = "chkAppendNote"
        Me.chkAppendNote.TabIndex = 314
        '
        'chkArabic
        '
        Me.chkArabic.AutoSize = True
        Me.chkArabic.Text = "chkArabic"
        Me.chkArabic.Name = "chkArabic"
        Me.chkArabic.TabIndex = 315
        '
        'chkCheque
        '
        Me.chkCheque.AutoSize = True
        Me.chkCheque.Text = "chkCheque"
        Me.chkCheque.Name = "chkCheque"
        Me.chkCheque.TabIndex = 316
        '
        'chkCombineDescription
        '
        Me.chkCombineDescription.AutoSize = True
        Me.chkCombineDescription.Text = "chkCombineDescription"
        Me.chkCombineDescription.Name = "chkCombineDescription"
        Me.chkCombineDescription.TabIndex = 317
        '
        'chkPrintDeliveryName
        '
        Me.chkPrintDeliveryName.AutoSize = True
        Me.chkPrintDeliveryName.Text = "chkPrintDeliveryName"
        Me.chkPrintDeliveryName.Name = "chkPrintDeliveryName"
        Me.chkPrintDeliveryName.TabIndex = 318
        '
        'chkReference
        '
        Me.chkReference.AutoSize = True
        Me.chkReference.Text = "chkReference"
        Me.chkReference.Name = "chkReference"
        Me.chkReference.TabIndex = 319
        '
        'chkShortLabels
        '
        Me.chkShortLabels.AutoSize = True
        Me.chkShortLabels.Text = "chkShortLabels"
        Me.chkShortLabels.Name = "chkShortLabels"
        Me.chkShortLabels.TabIndex = 320
        '
        'chkShowBalance
        '
        Me.chkShowBalance.AutoSize = True
        Me.chkShowBalance.Text = "chkShowBalance"
        Me.chkShowBalance.Name = "chkShowBalance"
        Me.chkShowBalance.TabIndex = 321
        '
        'chkShowBatch
        '
        Me.chkShowBatch.AutoSize = True
        Me.chkShowBatch.Text = "chkShowBatch"
        Me.chkShowBatch.Name = "chkShowBatch"
        Me.chkShowBatch.TabIndex = 322
        '
        'chkShowChequeDate
        '
        Me.chkShowChequeDate.AutoSize = True
        Me.chkShowChequeDate.Text = "chkShowChequeDate"
        Me.chkShowChequeDate.Name = "chkShowChequeDate"
        Me.chkShowChequeDate.TabIndex = 323
        '
        'chkShowClientCopy
        '
        Me.chkShowClientCopy.AutoSize = True
        Me.chkShowClientCopy.Text = "chkShowClientCopy"
        Me.chkShowClientCopy.Name = "chkShowClientCopy"
        Me.chkShowClientCopy.TabIndex = 324
        '
        'chkShowEmail
        '
        Me.chkShowEmail.AutoSize = True
        Me.chkShowEmail.Text = "chkShowEmail"
        Me.chkShowEmail.Name = "chkShowEmail"
        Me.chkShowEmail.TabIndex = 325
        '
        'chkShowEmployee
        '
        Me.chkShowEmployee.AutoSize = True
        Me.chkShowEmployee.Text = "chkShowEmployee"
        Me.chkShowEmployee.Name = "chkShowEmployee"
        Me.chkShowEmployee.TabIndex = 326
        '
        'chkShowPaymentTerms
        '
        Me.chkShowPaymentTerms.AutoSize = True
        Me.chkShowPaymentTerms.Text = "chkShowPaymentTerms"
        Me.chkShowPaymentTerms.Name = "chkShowPaymentTerms"
        Me.chkShowPaymentTerms.TabIndex = 327
        '
        'chkShowReceiptNumber
        '
        Me.chkShowReceiptNumber.AutoSize = True
        Me.chkShowReceiptNumber.Text = "chkShowReceiptNumber"
        Me.chkShowReceiptNumber.Name = "chkShowReceiptNumber"
        Me.chkShowReceiptNumber.TabIndex = 328
        '
        'chkShowSignature
        '
        Me.chkShowSignature.AutoSize = True
        Me.chkShowSignature.Text = "chkShowSignature"
        Me.chkShowSignature.Name = "chkShowSignature"
        Me.chkShowSignature.TabIndex = 329
        '
        'chkShowTax
        '
        Me.chkShowTax.AutoSize = True
        Me.chkShowTax.Text = "chkShowTax"
        Me.chkShowTax.Name = "chkShowTax"
        Me.chkShowTax.TabIndex = 330
        '
        'chkSmallFormat
        '
        Me.chkSmallFormat.AutoSize = True
        Me.chkSmallFormat.Text = "chkSmallFormat"
        Me.chkSmallFormat.Name = "chkSmallFormat"
        Me.chkSmallFormat.TabIndex = 331
        '
        'chkTaxInvoice
        '
        Me.chkTaxInvoice.AutoSize = True
        Me.chkTaxInvoice.Text = "chkTaxInvoice"
        Me.chkTaxInvoice.Name = "chkTaxInvoice"
        Me.chkTaxInvoice.TabIndex = 332
        '
        'chkUseListedAmount
        '
        Me.chkUseListedAmount.AutoSize = True
        Me.chkUseListedAmount.Text = "chkUseListedAmount"
        Me.chkUseListedAmount.Name = "chkUseListedAmount"
        Me.chkUseListedAmount.TabIndex = 333
        '
        'chk_Servicio
        '
        Me.chk_Servicio.AutoSize = True
        Me.chk_Servicio.Text = "chk_Servicio"
        Me.chk_Servicio.Name = "chk_Servicio"
        Me.chk_Servicio.TabIndex = 334
        '
        'lblDocumentTitle
        '
        Me.lblDocumentTitle.AutoSize = True
        Me.lblDocumentTitle.Text = "lblDocumentTitle"
        Me.lblDocumentTitle.Name = "lblDocumentTitle"
        Me.lblDocumentTitle.TabIndex = 335
        '
        'pnlNarration
        '
        Me.pnlNarration.Size = New System.Drawing.Size(110, 20)
        Me.pnlNarration.Name = "pnlNarration"
        Me.pnlNarration.TabIndex = 336
        '
        'rbTaxPercent
        '
        Me.rbTaxPercent.AutoSize = True
        Me.rbTaxPercent.Text = "rbTaxPercent"
        Me.rbTaxPercent.Name = "rbTaxPercent"
        Me.rbTaxPercent.TabIndex = 337
        '
        'rbVatValue
        '
        Me.rbVatValue.AutoSize = True
        Me.rbVatValue.Text = "rbVatValue"
        Me.rbVatValue.Name = "rbVatValue"
        Me.rbVatValue.TabIndex = 338
        '
        'txtAdjustment
        '
        Me.txtAdjustment.Name = "txtAdjustment"
        Me.txtAdjustment.TabIndex = 339
        '
        'txtCredit
        '
        Me.txtCredit.Name = "txtCredit"
        Me.txtCredit.TabIndex = 340
        '
        'txtCurrency
        '
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.TabIndex = 341
        '
        'txtDesignation
        '
        Me.txtDesignation.Name = "txtDesignation"
        Me.txtDesignation.TabIndex = 342
        '
        'txtInsurance
        '
        Me.txtInsurance.Name = "txtInsurance"
        Me.txtInsurance.TabIndex = 343
        '
        'txtLineAmountUnitOfMeasurement
        '
        Me.txtLineAmountUnitOfMeasurement.Name = "txtLineAmountUnitOfMeasurement"
        Me.txtLineAmountUnitOfMeasurement.TabIndex = 344
        '
        'txtQuotationNo
        '
        Me.txtQuotationNo.Name = "txtQuotationNo"
        Me.txtQuotationNo.TabIndex = 345
        '
        'txtREP_EMAIL
        '
        Me.txtREP_EMAIL.Name = "txtREP_EMAIL"
        Me.txtREP_EMAIL.TabIndex = 346
        '
        'txtRegistration
        '
        Me.txtRegistration.Name = "txtRegistration"
        Me.txtRegistration.TabIndex = 347
        '
        'txtRetentionAmount
        '
        Me.txtRetentionAmount.Name = "txtRetentionAmount"
        Me.txtRetentionAmount.TabIndex = 348
        '
        'txtReturns
        '
        Me.txtReturns.Name = "txtReturns"
        Me.txtReturns.TabIndex = 349
        '
        'txtSVC_DETAIL_DESC_ARD
        '
        Me.txtSVC_DETAIL_DESC_ARD.Name = "txtSVC_DETAIL_DESC_ARD"
        Me.txtSVC_DETAIL_DESC_ARD.TabIndex = 350
        '
        'txtSecondTax
        '
        Me.txtSecondTax.Name = "txtSecondTax"
        Me.txtSecondTax.TabIndex = 351
        '
        'txtServiceCode
        '
        Me.txtServiceCode.Name = "txtServiceCode"
        Me.txtServiceCode.TabIndex = 352
        '
        'txtTariffNumber
        '
        Me.txtTariffNumber.Name = "txtTariffNumber"
        Me.txtTariffNumber.TabIndex = 353
        '
        'frmInvoiceDetail
        '
        Me.ClientSize = New System.Drawing.Size(1000, 760)
        Me.Controls.Add(Me._invoiceTabs)
        Me.Name = "frmInvoiceDetail"
        CType(Me._dataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPanel.ResumeLayout(False)
        Me._invoicePanelOne.ResumeLayout(False)
        Me._invoicePanelTwo.ResumeLayout(False)
        Me._invoicePanelThree.ResumeLayout(False)
        CType(Me._invoiceTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me._invoiceTabs.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
