Partial Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents SummaryPanel As System.Windows.Forms.Panel
    Friend WithEvents PaymentGroup As System.Windows.Forms.GroupBox
    Friend WithEvents CashRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ChequeRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PrintReceiptCheck As System.Windows.Forms.CheckBox
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents DetailGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents TotalLabel2 As System.Windows.Forms.Label
    Friend WithEvents AmountTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CardGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateLabel2 As System.Windows.Forms.Label
    Friend WithEvents DateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents CustomerLabel As System.Windows.Forms.Label
    Friend WithEvents ReceivedLabel As System.Windows.Forms.Label
    Friend WithEvents ChangeLabel As System.Windows.Forms.Label
    Friend WithEvents ChangeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox

    Friend WithEvents cboCashType As System.Windows.Forms.ComboBox
    Friend WithEvents cboCashYear As System.Windows.Forms.ComboBox
    Friend WithEvents cboCashier As System.Windows.Forms.ComboBox
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents cboPeriod As System.Windows.Forms.ComboBox
    Friend WithEvents cboShift As System.Windows.Forms.ComboBox
    Friend WithEvents cmbName As System.Windows.Forms.ComboBox
    Friend WithEvents cboPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents cboBank As System.Windows.Forms.ComboBox
    Friend WithEvents chkAmountDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents chkByBalance As System.Windows.Forms.CheckBox
    Friend WithEvents chkCashClosed As System.Windows.Forms.CheckBox
    Friend WithEvents chkCashPrinted As System.Windows.Forms.CheckBox
    Friend WithEvents chkDetail As System.Windows.Forms.CheckBox
    Friend WithEvents chkMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkConcept As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemarks As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowComment As System.Windows.Forms.CheckBox
    Friend WithEvents dtpCashDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEntryDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEntryTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTransNumber As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblTotalAmount As System.Windows.Forms.Label
    Friend WithEvents lblCopies As System.Windows.Forms.Label
    Friend WithEvents optBankTransaction As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSupplier As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOption1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOption2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents txtAdjustment As System.Windows.Forms.TextBox
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents txtCashClosing As System.Windows.Forms.TextBox
    Friend WithEvents txtCashComments As System.Windows.Forms.TextBox
    Friend WithEvents txtCashDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtCashDetail As System.Windows.Forms.TextBox
    Friend WithEvents txtCashIn As System.Windows.Forms.TextBox
    Friend WithEvents txtCashNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtCashOpening As System.Windows.Forms.TextBox
    Friend WithEvents txtCashOut As System.Windows.Forms.TextBox
    Friend WithEvents txtCashPeriod As System.Windows.Forms.TextBox
    Friend WithEvents txtCashReference As System.Windows.Forms.TextBox
    Friend WithEvents txtClosingCash As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrencyRate As System.Windows.Forms.TextBox
    Friend WithEvents txtDecimals As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtDifference As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents txtItemCode As System.Windows.Forms.TextBox
    Friend WithEvents txtNote1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNote2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpeningCash As System.Windows.Forms.TextBox
    Friend WithEvents txtPercent As System.Windows.Forms.TextBox
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents txtRateAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtRateNew As System.Windows.Forms.TextBox
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalAmount_Balance As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalAmount_Credit As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalAmount_Grand As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalDeduction As System.Windows.Forms.TextBox
    Friend WithEvents txtSubtotal As System.Windows.Forms.TextBox
    Friend WithEvents txtReference As System.Windows.Forms.TextBox
    Friend WithEvents txtConcept As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalPaid As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtPaidBy As System.Windows.Forms.TextBox
    Friend WithEvents txtOtherTax As System.Windows.Forms.TextBox
    Friend WithEvents txtMunicipalAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtIVARetention As System.Windows.Forms.TextBox
    Friend WithEvents txtIRRate As System.Windows.Forms.TextBox
    Friend WithEvents txtIRAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrency As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents txtFee As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtCitizenName As System.Windows.Forms.TextBox
    Friend WithEvents txtChequeNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtCopies As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents RecalculateButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DetailGrid = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.txtAdjustment = New System.Windows.Forms.TextBox()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.txtBalance = New System.Windows.Forms.TextBox()
        Me.txtCashClosing = New System.Windows.Forms.TextBox()
        Me.txtCashComments = New System.Windows.Forms.TextBox()
        Me.txtCashDescription = New System.Windows.Forms.TextBox()
        Me.txtCashDetail = New System.Windows.Forms.TextBox()
        Me.txtCashIn = New System.Windows.Forms.TextBox()
        Me.txtCashNumber = New System.Windows.Forms.TextBox()
        Me.txtCashOpening = New System.Windows.Forms.TextBox()
        Me.txtCashOut = New System.Windows.Forms.TextBox()
        Me.txtCashPeriod = New System.Windows.Forms.TextBox()
        Me.txtCashReference = New System.Windows.Forms.TextBox()
        Me.txtClosingCash = New System.Windows.Forms.TextBox()
        Me.txtCurrencyRate = New System.Windows.Forms.TextBox()
        Me.txtDecimals = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtDifference = New System.Windows.Forms.TextBox()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.txtItemCode = New System.Windows.Forms.TextBox()
        Me.txtNote1 = New System.Windows.Forms.TextBox()
        Me.txtNote2 = New System.Windows.Forms.TextBox()
        Me.txtOpeningCash = New System.Windows.Forms.TextBox()
        Me.txtPercent = New System.Windows.Forms.TextBox()
        Me.txtQuantity = New System.Windows.Forms.TextBox()
        Me.txtRate = New System.Windows.Forms.TextBox()
        Me.txtRateAmount = New System.Windows.Forms.TextBox()
        Me.txtRateNew = New System.Windows.Forms.TextBox()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.txtTotalAmount = New System.Windows.Forms.TextBox()
        Me.txtTotalAmount_Balance = New System.Windows.Forms.TextBox()
        Me.txtTotalAmount_Credit = New System.Windows.Forms.TextBox()
        Me.txtTotalAmount_Grand = New System.Windows.Forms.TextBox()
        Me.txtTotalDeduction = New System.Windows.Forms.TextBox()
        Me.txtSubtotal = New System.Windows.Forms.TextBox()
        Me.txtReference = New System.Windows.Forms.TextBox()
        Me.txtConcept = New System.Windows.Forms.TextBox()
        Me.txtTotalPaid = New System.Windows.Forms.TextBox()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.txtTaxAmount = New System.Windows.Forms.TextBox()
        Me.txtPaidBy = New System.Windows.Forms.TextBox()
        Me.txtOtherTax = New System.Windows.Forms.TextBox()
        Me.txtMunicipalAmount = New System.Windows.Forms.TextBox()
        Me.txtIVARetention = New System.Windows.Forms.TextBox()
        Me.txtIRRate = New System.Windows.Forms.TextBox()
        Me.txtIRAmount = New System.Windows.Forms.TextBox()
        Me.txtCustomer = New System.Windows.Forms.TextBox()
        Me.txtCurrency = New System.Windows.Forms.TextBox()
        Me.txtCustomerName = New System.Windows.Forms.TextBox()
        Me.txtFee = New System.Windows.Forms.TextBox()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.txtCitizenName = New System.Windows.Forms.TextBox()
        Me.txtChequeNumber = New System.Windows.Forms.TextBox()
        Me.txtCopies = New System.Windows.Forms.TextBox()
        Me.txtItemCount = New System.Windows.Forms.TextBox()
        Me.txtGrossAmount = New System.Windows.Forms.TextBox()
        Me.txtDiscountAmount = New System.Windows.Forms.TextBox()
        Me.txtCashDiscountPercent = New System.Windows.Forms.TextBox()
        Me.txtCashDiscountAmount = New System.Windows.Forms.TextBox()
        Me.txtVatAmount = New System.Windows.Forms.TextBox()
        Me.txtNetAmount = New System.Windows.Forms.TextBox()
        Me.txtVatPercent = New System.Windows.Forms.TextBox()
        Me.dtpCashDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpEntryDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpEntryTime = New System.Windows.Forms.DateTimePicker()
        Me.txtTransNumber = New System.Windows.Forms.DateTimePicker()
        Me.cboCashType = New System.Windows.Forms.ComboBox()
        Me.cboCashYear = New System.Windows.Forms.ComboBox()
        Me.cboCashier = New System.Windows.Forms.ComboBox()
        Me.cboCurrency = New System.Windows.Forms.ComboBox()
        Me.cboPeriod = New System.Windows.Forms.ComboBox()
        Me.cboShift = New System.Windows.Forms.ComboBox()
        Me.cmbName = New System.Windows.Forms.ComboBox()
        Me.cboPaymentType = New System.Windows.Forms.ComboBox()
        Me.cboBank = New System.Windows.Forms.ComboBox()
        Me.cmbVatType = New System.Windows.Forms.ComboBox()
        Me.chkAmountDiscount = New System.Windows.Forms.CheckBox()
        Me.chkByBalance = New System.Windows.Forms.CheckBox()
        Me.chkCashClosed = New System.Windows.Forms.CheckBox()
        Me.chkCashPrinted = New System.Windows.Forms.CheckBox()
        Me.chkDetail = New System.Windows.Forms.CheckBox()
        Me.chkMode = New System.Windows.Forms.CheckBox()
        Me.chkOption = New System.Windows.Forms.CheckBox()
        Me.chkStatus = New System.Windows.Forms.CheckBox()
        Me.chkConcept = New System.Windows.Forms.CheckBox()
        Me.chkRemarks = New System.Windows.Forms.CheckBox()
        Me.chkShowComment = New System.Windows.Forms.CheckBox()
        Me.chkItemDiscount = New System.Windows.Forms.CheckBox()
        Me.optBankTransaction = New System.Windows.Forms.RadioButton()
        Me.rbtCustomer = New System.Windows.Forms.RadioButton()
        Me.rbtSupplier = New System.Windows.Forms.RadioButton()
        Me.rdoOption1 = New System.Windows.Forms.RadioButton()
        Me.rdoOption2 = New System.Windows.Forms.RadioButton()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblTotalAmount = New System.Windows.Forms.Label()
        Me.lblCopies = New System.Windows.Forms.Label()
        Me.lblNetAmount = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.RecalculateButton = New System.Windows.Forms.Button()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.CancelButton2 = New System.Windows.Forms.Button()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DetailGrid
        '
        Me.DetailGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailGrid.Name = "DetailGrid"
        Me.DetailGrid.TabIndex = 1
        '
        'LayoutPanel
        '
        Me.LayoutPanel.AutoSize = True
        Me.LayoutPanel.ColumnCount = 7
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.LayoutPanel.TabIndex = 0
        Me.LayoutPanel.Controls.Add(Me.txtAccount)
        Me.LayoutPanel.Controls.Add(Me.txtAdjustment)
        Me.LayoutPanel.Controls.Add(Me.txtAmount)
        Me.LayoutPanel.Controls.Add(Me.txtBalance)
        Me.LayoutPanel.Controls.Add(Me.txtCashClosing)
        Me.LayoutPanel.Controls.Add(Me.txtCashComments)
        Me.LayoutPanel.Controls.Add(Me.txtCashDescription)
        Me.LayoutPanel.Controls.Add(Me.txtCashDetail)
        Me.LayoutPanel.Controls.Add(Me.txtCashIn)
        Me.LayoutPanel.Controls.Add(Me.txtCashNumber)
        Me.LayoutPanel.Controls.Add(Me.txtCashOpening)
        Me.LayoutPanel.Controls.Add(Me.txtCashOut)
        Me.LayoutPanel.Controls.Add(Me.txtCashPeriod)
        Me.LayoutPanel.Controls.Add(Me.txtCashReference)
        Me.LayoutPanel.Controls.Add(Me.txtClosingCash)
        Me.LayoutPanel.Controls.Add(Me.txtCurrencyRate)
        Me.LayoutPanel.Controls.Add(Me.txtDecimals)
        Me.LayoutPanel.Controls.Add(Me.txtDescription)
        Me.LayoutPanel.Controls.Add(Me.txtDifference)
        Me.LayoutPanel.Controls.Add(Me.txtDiscount)
        Me.LayoutPanel.Controls.Add(Me.txtItemCode)
        Me.LayoutPanel.Controls.Add(Me.txtNote1)
        Me.LayoutPanel.Controls.Add(Me.txtNote2)
        Me.LayoutPanel.Controls.Add(Me.txtOpeningCash)
        Me.LayoutPanel.Controls.Add(Me.txtPercent)
        Me.LayoutPanel.Controls.Add(Me.txtQuantity)
        Me.LayoutPanel.Controls.Add(Me.txtRate)
        Me.LayoutPanel.Controls.Add(Me.txtRateAmount)
        Me.LayoutPanel.Controls.Add(Me.txtRateNew)
        Me.LayoutPanel.Controls.Add(Me.txtRemarks)
        Me.LayoutPanel.Controls.Add(Me.txtTotalAmount)
        Me.LayoutPanel.Controls.Add(Me.txtTotalAmount_Balance)
        Me.LayoutPanel.Controls.Add(Me.txtTotalAmount_Credit)
        Me.LayoutPanel.Controls.Add(Me.txtTotalAmount_Grand)
        Me.LayoutPanel.Controls.Add(Me.txtTotalDeduction)
        Me.LayoutPanel.Controls.Add(Me.txtSubtotal)
        Me.LayoutPanel.Controls.Add(Me.txtReference)
        Me.LayoutPanel.Controls.Add(Me.txtConcept)
        Me.LayoutPanel.Controls.Add(Me.txtTotalPaid)
        Me.LayoutPanel.Controls.Add(Me.txtTotal)
        Me.LayoutPanel.Controls.Add(Me.txtTaxAmount)
        Me.LayoutPanel.Controls.Add(Me.txtPaidBy)
        Me.LayoutPanel.Controls.Add(Me.txtOtherTax)
        Me.LayoutPanel.Controls.Add(Me.txtMunicipalAmount)
        Me.LayoutPanel.Controls.Add(Me.txtIVARetention)
        Me.LayoutPanel.Controls.Add(Me.txtIRRate)
        Me.LayoutPanel.Controls.Add(Me.txtIRAmount)
        Me.LayoutPanel.Controls.Add(Me.txtCustomer)
        Me.LayoutPanel.Controls.Add(Me.txtCurrency)
        Me.LayoutPanel.Controls.Add(Me.txtCustomerName)
        Me.LayoutPanel.Controls.Add(Me.txtFee)
        Me.LayoutPanel.Controls.Add(Me.txtComment)
        Me.LayoutPanel.Controls.Add(Me.txtCitizenName)
        Me.LayoutPanel.Controls.Add(Me.txtChequeNumber)
        Me.LayoutPanel.Controls.Add(Me.txtCopies)
        Me.LayoutPanel.Controls.Add(Me.txtItemCount)
        Me.LayoutPanel.Controls.Add(Me.txtGrossAmount)
        Me.LayoutPanel.Controls.Add(Me.txtDiscountAmount)
        Me.LayoutPanel.Controls.Add(Me.txtCashDiscountPercent)
        Me.LayoutPanel.Controls.Add(Me.txtCashDiscountAmount)
        Me.LayoutPanel.Controls.Add(Me.txtVatAmount)
        Me.LayoutPanel.Controls.Add(Me.txtNetAmount)
        Me.LayoutPanel.Controls.Add(Me.txtVatPercent)
        Me.LayoutPanel.Controls.Add(Me.dtpCashDate)
        Me.LayoutPanel.Controls.Add(Me.dtpEntryDate)
        Me.LayoutPanel.Controls.Add(Me.dtpEntryTime)
        Me.LayoutPanel.Controls.Add(Me.txtTransNumber)
        Me.LayoutPanel.Controls.Add(Me.cboCashType)
        Me.LayoutPanel.Controls.Add(Me.cboCashYear)
        Me.LayoutPanel.Controls.Add(Me.cboCashier)
        Me.LayoutPanel.Controls.Add(Me.cboCurrency)
        Me.LayoutPanel.Controls.Add(Me.cboPeriod)
        Me.LayoutPanel.Controls.Add(Me.cboShift)
        Me.LayoutPanel.Controls.Add(Me.cmbName)
        Me.LayoutPanel.Controls.Add(Me.cboPaymentType)
        Me.LayoutPanel.Controls.Add(Me.cboBank)
        Me.LayoutPanel.Controls.Add(Me.cmbVatType)
        Me.LayoutPanel.Controls.Add(Me.chkAmountDiscount)
        Me.LayoutPanel.Controls.Add(Me.chkByBalance)
        Me.LayoutPanel.Controls.Add(Me.chkCashClosed)
        Me.LayoutPanel.Controls.Add(Me.chkCashPrinted)
        Me.LayoutPanel.Controls.Add(Me.chkDetail)
        Me.LayoutPanel.Controls.Add(Me.chkMode)
        Me.LayoutPanel.Controls.Add(Me.chkOption)
        Me.LayoutPanel.Controls.Add(Me.chkStatus)
        Me.LayoutPanel.Controls.Add(Me.chkConcept)
        Me.LayoutPanel.Controls.Add(Me.chkRemarks)
        Me.LayoutPanel.Controls.Add(Me.chkShowComment)
        Me.LayoutPanel.Controls.Add(Me.chkItemDiscount)
        Me.LayoutPanel.Controls.Add(Me.optBankTransaction)
        Me.LayoutPanel.Controls.Add(Me.rbtCustomer)
        Me.LayoutPanel.Controls.Add(Me.rbtSupplier)
        Me.LayoutPanel.Controls.Add(Me.rdoOption1)
        Me.LayoutPanel.Controls.Add(Me.rdoOption2)
        Me.LayoutPanel.Controls.Add(Me.lblTotal)
        Me.LayoutPanel.Controls.Add(Me.lblTotalAmount)
        Me.LayoutPanel.Controls.Add(Me.lblCopies)
        Me.LayoutPanel.Controls.Add(Me.lblNetAmount)
        Me.LayoutPanel.Controls.Add(Me.Panel1)
        Me.LayoutPanel.Controls.Add(Me.Panel2)
        Me.LayoutPanel.Controls.Add(Me.AddButton)
        Me.LayoutPanel.Controls.Add(Me.RecalculateButton)
        Me.LayoutPanel.Controls.Add(Me.ApplyButton)
        Me.LayoutPanel.Controls.Add(Me.SaveButton)
        Me.LayoutPanel.Controls.Add(Me.ConfirmButton)
        Me.LayoutPanel.Controls.Add(Me.PrintButton)
        Me.LayoutPanel.Controls.Add(Me.CancelButton2)
        '
        'txtAccount
        '
        Me.txtAccount.Size = New System.Drawing.Size(110, 20)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.TabIndex = 0
        '
        'txtAdjustment
        '
        Me.txtAdjustment.Size = New System.Drawing.Size(110, 20)
        Me.txtAdjustment.Name = "txtAdjustment"
        Me.txtAdjustment.TabIndex = 1
        '
        'txtAmount
        '
        Me.txtAmount.Size = New System.Drawing.Size(110, 20)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.TabIndex = 2
        '
        'txtBalance
        '
        Me.txtBalance.Size = New System.Drawing.Size(110, 20)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.TabIndex = 3
        '
        'txtCashClosing
        '
        Me.txtCashClosing.Size = New System.Drawing.Size(110, 20)
        Me.txtCashClosing.Name = "txtCashClosing"
        Me.txtCashClosing.TabIndex = 4
        '
        'txtCashComments
        '
        Me.txtCashComments.Size = New System.Drawing.Size(110, 20)
        Me.txtCashComments.Name = "txtCashComments"
        Me.txtCashComments.TabIndex = 5
        '
        'txtCashDescription
        '
        Me.txtCashDescription.Size = New System.Drawing.Size(110, 20)
        Me.txtCashDescription.Name = "txtCashDescription"
        Me.txtCashDescription.TabIndex = 6
        '
        'txtCashDetail
        '
        Me.txtCashDetail.Size = New System.Drawing.Size(110, 20)
        Me.txtCashDetail.Name = "txtCashDetail"
        Me.txtCashDetail.TabIndex = 7
        '
        'txtCashIn
        '
        Me.txtCashIn.Size = New System.Drawing.Size(110, 20)
        Me.txtCashIn.Name = "txtCashIn"
        Me.txtCashIn.TabIndex = 8
        '
        'txtCashNumber
        '
        Me.txtCashNumber.Size = New System.Drawing.Size(110, 20)
        Me.txtCashNumber.Name = "txtCashNumber"
        Me.txtCashNumber.TabIndex = 9
        '
        'txtCashOpening
        '
        Me.txtCashOpening.Size = New System.Drawing.Size(110, 20)
        Me.txtCashOpening.Name = "txtCashOpening"
        Me.txtCashOpening.TabIndex = 10
        '
        'txtCashOut
        '
        Me.txtCashOut.Size = New System.Drawing.Size(110, 20)
        Me.txtCashOut.Name = "txtCashOut"
        Me.txtCashOut.TabIndex = 11
        '
        'txtCashPeriod
        '
        Me.txtCashPeriod.Size = New System.Drawing.Size(110, 20)
        Me.txtCashPeriod.Name = "txtCashPeriod"
        Me.txtCashPeriod.TabIndex = 12
        '
        'txtCashReference
        '
        Me.txtCashReference.Size = New System.Drawing.Size(110, 20)
        Me.txtCashReference.Name = "txtCashReference"
        Me.txtCashReference.TabIndex = 13
        '
        'txtClosingCash
        '
        Me.txtClosingCash.Size = New System.Drawing.Size(110, 20)
        Me.txtClosingCash.Name = "txtClosingCash"
        Me.txtClosingCash.TabIndex = 14
        '
        'txtCurrencyRate
        '
        Me.txtCurrencyRate.Size = New System.Drawing.Size(110, 20)
        Me.txtCurrencyRate.Name = "txtCurrencyRate"
        Me.txtCurrencyRate.TabIndex = 15
        '
        'txtDecimals
        '
        Me.txtDecimals.Size = New System.Drawing.Size(110, 20)
        Me.txtDecimals.Name = "txtDecimals"
        Me.txtDecimals.TabIndex = 16
        '
        'txtDescription
        '
        Me.txtDescription.Size = New System.Drawing.Size(110, 20)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.TabIndex = 17
        '
        'txtDifference
        '
        Me.txtDifference.Size = New System.Drawing.Size(110, 20)
        Me.txtDifference.Name = "txtDifference"
        Me.txtDifference.TabIndex = 18
        '
        'txtDiscount
        '
        Me.txtDiscount.Size = New System.Drawing.Size(110, 20)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.TabIndex = 19
        '
        'txtItemCode
        '
        Me.txtItemCode.Size = New System.Drawing.Size(110, 20)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.TabIndex = 20
        '
        'txtNote1
        '
        Me.txtNote1.Size = New System.Drawing.Size(110, 20)
        Me.txtNote1.Name = "txtNote1"
        Me.txtNote1.TabIndex = 21
        '
        'txtNote2
        '
        Me.txtNote2.Size = New System.Drawing.Size(110, 20)
        Me.txtNote2.Name = "txtNote2"
        Me.txtNote2.TabIndex = 22
        '
        'txtOpeningCash
        '
        Me.txtOpeningCash.Size = New System.Drawing.Size(110, 20)
        Me.txtOpeningCash.Name = "txtOpeningCash"
        Me.txtOpeningCash.TabIndex = 23
        '
        'txtPercent
        '
        Me.txtPercent.Size = New System.Drawing.Size(110, 20)
        Me.txtPercent.Name = "txtPercent"
        Me.txtPercent.TabIndex = 24
        '
        'txtQuantity
        '
        Me.txtQuantity.Size = New System.Drawing.Size(110, 20)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.TabIndex = 25
        '
        'txtRate
        '
        Me.txtRate.Size = New System.Drawing.Size(110, 20)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.TabIndex = 26
        '
        'txtRateAmount
        '
        Me.txtRateAmount.Size = New System.Drawing.Size(110, 20)
        Me.txtRateAmount.Name = "txtRateAmount"
        Me.txtRateAmount.TabIndex = 27
        '
        'txtRateNew
        '
        Me.txtRateNew.Size = New System.Drawing.Size(110, 20)
        Me.txtRateNew.Name = "txtRateNew"
        Me.txtRateNew.TabIndex = 28
        '
        'txtRemarks
        '
        Me.txtRemarks.Size = New System.Drawing.Size(110, 20)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.TabIndex = 29
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.Size = New System.Drawing.Size(110, 20)
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.TabIndex = 30
        '
        'txtTotalAmount_Balance
        '
        Me.txtTotalAmount_Balance.Size = New System.Drawing.Size(110, 20)
        Me.txtTotalAmount_Balance.Name = "txtTotalAmount_Balance"
        Me.txtTotalAmount_Balance.TabIndex = 31
        '
        'txtTotalAmount_Credit
        '
        Me.txtTotalAmount_Credit.Size = New System.Drawing.Size(110, 20)
        Me.txtTotalAmount_Credit.Name = "txtTotalAmount_Credit"
        Me.txtTotalAmount_Credit.TabIndex = 32
        '
        'txtTotalAmount_Grand
        '
        Me.txtTotalAmount_Grand.Size = New System.Drawing.Size(110, 20)
        Me.txtTotalAmount_Grand.Name = "txtTotalAmount_Grand"
        Me.txtTotalAmount_Grand.TabIndex = 33
        '
        'txtTotalDeduction
        '
        Me.txtTotalDeduction.Size = New System.Drawing.Size(110, 20)
        Me.txtTotalDeduction.Name = "txtTotalDeduction"
        Me.txtTotalDeduction.TabIndex = 34
        '
        'txtSubtotal
        '
        Me.txtSubtotal.Size = New System.Drawing.Size(110, 20)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.TabIndex = 35
        '
        'txtReference
        '
        Me.txtReference.Size = New System.Drawing.Size(110, 20)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.TabIndex = 36
        '
        'txtConcept
        '
        Me.txtConcept.Size = New System.Drawing.Size(110, 20)
        Me.txtConcept.Name = "txtConcept"
        Me.txtConcept.TabIndex = 37
        '
        'txtTotalPaid
        '
        Me.txtTotalPaid.Size = New System.Drawing.Size(110, 20)
        Me.txtTotalPaid.Name = "txtTotalPaid"
        Me.txtTotalPaid.TabIndex = 38
        '
        'txtTotal
        '
        Me.txtTotal.Size = New System.Drawing.Size(110, 20)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.TabIndex = 39
        '
        'txtTaxAmount
        '
        Me.txtTaxAmount.Size = New System.Drawing.Size(110, 20)
        Me.txtTaxAmount.Name = "txtTaxAmount"
        Me.txtTaxAmount.TabIndex = 40
        '
        'txtPaidBy
        '
        Me.txtPaidBy.Size = New System.Drawing.Size(110, 20)
        Me.txtPaidBy.Name = "txtPaidBy"
        Me.txtPaidBy.TabIndex = 41
        '
        'txtOtherTax
        '
        Me.txtOtherTax.Size = New System.Drawing.Size(110, 20)
        Me.txtOtherTax.Name = "txtOtherTax"
        Me.txtOtherTax.TabIndex = 42
        '
        'txtMunicipalAmount
        '
        Me.txtMunicipalAmount.Size = New System.Drawing.Size(110, 20)
        Me.txtMunicipalAmount.Name = "txtMunicipalAmount"
        Me.txtMunicipalAmount.TabIndex = 43
        '
        'txtIVARetention
        '
        Me.txtIVARetention.Size = New System.Drawing.Size(110, 20)
        Me.txtIVARetention.Name = "txtIVARetention"
        Me.txtIVARetention.TabIndex = 44
        '
        'txtIRRate
        '
        Me.txtIRRate.Size = New System.Drawing.Size(110, 20)
        Me.txtIRRate.Name = "txtIRRate"
        Me.txtIRRate.TabIndex = 45
        '
        'txtIRAmount
        '
        Me.txtIRAmount.Size = New System.Drawing.Size(110, 20)
        Me.txtIRAmount.Name = "txtIRAmount"
        Me.txtIRAmount.TabIndex = 46
        '
        'txtCustomer
        '
        Me.txtCustomer.Size = New System.Drawing.Size(110, 20)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.TabIndex = 47
        '
        'txtCurrency
        '
        Me.txtCurrency.Size = New System.Drawing.Size(110, 20)
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.TabIndex = 48
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Size = New System.Drawing.Size(110, 20)
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.TabIndex = 49
        '
        'txtFee
        '
        Me.txtFee.Size = New System.Drawing.Size(110, 20)
        Me.txtFee.Name = "txtFee"
        Me.txtFee.TabIndex = 50
        '
        'txtComment
        '
        Me.txtComment.Size = New System.Drawing.Size(110, 20)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.TabIndex = 51
        '
        'txtCitizenName
        '
        Me.txtCitizenName.Size = New System.Drawing.Size(110, 20)
        Me.txtCitizenName.Name = "txtCitizenName"
        Me.txtCitizenName.TabIndex = 52
        '
        'txtChequeNumber
        '
        Me.txtChequeNumber.Size = New System.Drawing.Size(110, 20)
        Me.txtChequeNumber.Name = "txtChequeNumber"
        Me.txtChequeNumber.TabIndex = 53
        '
        'txtCopies
        '
        Me.txtCopies.Size = New System.Drawing.Size(110, 20)
        Me.txtCopies.Name = "txtCopies"
        Me.txtCopies.TabIndex = 54
        '
        'txtItemCount
        '
        Me.txtItemCount.Size = New System.Drawing.Size(110, 20)
        Me.txtItemCount.Name = "txtItemCount"
        Me.txtItemCount.TabIndex = 55
        '
        'txtGrossAmount
        '
        Me.txtGrossAmount.Size = New System.Drawing.Size(110, 20)
        Me.txtGrossAmount.Name = "txtGrossAmount"
        Me.txtGrossAmount.TabIndex = 56
        '
        'txtDiscountAmount
        '
        Me.txtDiscountAmount.Size = New System.Drawing.Size(110, 20)
        Me.txtDiscountAmount.Name = "txtDiscountAmount"
        Me.txtDiscountAmount.TabIndex = 57
        '
        'txtCashDiscountPercent
        '
        Me.txtCashDiscountPercent.Size = New System.Drawing.Size(110, 20)
        Me.txtCashDiscountPercent.Name = "txtCashDiscountPercent"
        Me.txtCashDiscountPercent.TabIndex = 58
        '
        'txtCashDiscountAmount
        '
        Me.txtCashDiscountAmount.Size = New System.Drawing.Size(110, 20)
        Me.txtCashDiscountAmount.Name = "txtCashDiscountAmount"
        Me.txtCashDiscountAmount.TabIndex = 59
        '
        'txtVatAmount
        '
        Me.txtVatAmount.Size = New System.Drawing.Size(110, 20)
        Me.txtVatAmount.Name = "txtVatAmount"
        Me.txtVatAmount.TabIndex = 60
        '
        'txtNetAmount
        '
        Me.txtNetAmount.Size = New System.Drawing.Size(110, 20)
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.TabIndex = 61
        '
        'txtVatPercent
        '
        Me.txtVatPercent.Size = New System.Drawing.Size(110, 20)
        Me.txtVatPercent.Name = "txtVatPercent"
        Me.txtVatPercent.TabIndex = 62
        '
        'dtpCashDate
        '
        Me.dtpCashDate.Size = New System.Drawing.Size(110, 20)
        Me.dtpCashDate.Name = "dtpCashDate"
        Me.dtpCashDate.TabIndex = 64
        '
        'dtpEntryDate
        '
        Me.dtpEntryDate.Size = New System.Drawing.Size(110, 20)
        Me.dtpEntryDate.Name = "dtpEntryDate"
        Me.dtpEntryDate.TabIndex = 65
        '
        'dtpEntryTime
        '
        Me.dtpEntryTime.Size = New System.Drawing.Size(110, 20)
        Me.dtpEntryTime.Name = "dtpEntryTime"
        Me.dtpEntryTime.TabIndex = 66
        '
        'txtTransNumber
        '
        Me.txtTransNumber.Size = New System.Drawing.Size(110, 20)
        Me.txtTransNumber.Name = "txtTransNumber"
        Me.txtTransNumber.TabIndex = 67
        '
        'cboCashType
        '
        Me.cboCashType.Size = New System.Drawing.Size(110, 20)
        Me.cboCashType.Name = "cboCashType"
        Me.cboCashType.TabIndex = 68
        '
        'cboCashYear
        '
        Me.cboCashYear.Size = New System.Drawing.Size(110, 20)
        Me.cboCashYear.Name = "cboCashYear"
        Me.cboCashYear.TabIndex = 69
        '
        'cboCashier
        '
        Me.cboCashier.Size = New System.Drawing.Size(110, 20)
        Me.cboCashier.Name = "cboCashier"
        Me.cboCashier.TabIndex = 70
        '
        'cboCurrency
        '
        Me.cboCurrency.Size = New System.Drawing.Size(110, 20)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.TabIndex = 71
        '
        'cboPeriod
        '
        Me.cboPeriod.Size = New System.Drawing.Size(110, 20)
        Me.cboPeriod.Name = "cboPeriod"
        Me.cboPeriod.TabIndex = 72
        '
        'cboShift
        '
        Me.cboShift.Size = New System.Drawing.Size(110, 20)
        Me.cboShift.Name = "cboShift"
        Me.cboShift.TabIndex = 73
        '
        'cmbName
        '
        Me.cmbName.Size = New System.Drawing.Size(110, 20)
        Me.cmbName.Name = "cmbName"
        Me.cmbName.TabIndex = 74
        '
        'cboPaymentType
        '
        Me.cboPaymentType.Size = New System.Drawing.Size(110, 20)
        Me.cboPaymentType.Name = "cboPaymentType"
        Me.cboPaymentType.TabIndex = 75
        '
        'cboBank
        '
        Me.cboBank.Size = New System.Drawing.Size(110, 20)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.TabIndex = 76
        '
        'cmbVatType
        '
        Me.cmbVatType.Size = New System.Drawing.Size(110, 20)
        Me.cmbVatType.Name = "cmbVatType"
        Me.cmbVatType.TabIndex = 77
        '
        'chkAmountDiscount
        '
        Me.chkAmountDiscount.AutoSize = True
        Me.chkAmountDiscount.Text = "chkAmountDiscount"
        Me.chkAmountDiscount.Name = "chkAmountDiscount"
        Me.chkAmountDiscount.TabIndex = 78
        '
        'chkByBalance
        '
        Me.chkByBalance.AutoSize = True
        Me.chkByBalance.Text = "chkByBalance"
        Me.chkByBalance.Name = "chkByBalance"
        Me.chkByBalance.TabIndex = 79
        '
        'chkCashClosed
        '
        Me.chkCashClosed.AutoSize = True
        Me.chkCashClosed.Text = "chkCashClosed"
        Me.chkCashClosed.Name = "chkCashClosed"
        Me.chkCashClosed.TabIndex = 80
        '
        'chkCashPrinted
        '
        Me.chkCashPrinted.AutoSize = True
        Me.chkCashPrinted.Text = "chkCashPrinted"
        Me.chkCashPrinted.Name = "chkCashPrinted"
        Me.chkCashPrinted.TabIndex = 81
        '
        'chkDetail
        '
        Me.chkDetail.AutoSize = True
        Me.chkDetail.Text = "chkDetail"
        Me.chkDetail.Name = "chkDetail"
        Me.chkDetail.TabIndex = 82
        '
        'chkMode
        '
        Me.chkMode.AutoSize = True
        Me.chkMode.Text = "chkMode"
        Me.chkMode.Name = "chkMode"
        Me.chkMode.TabIndex = 84
        '
        'chkOption
        '
        Me.chkOption.AutoSize = True
        Me.chkOption.Text = "chkOption"
        Me.chkOption.Name = "chkOption"
        Me.chkOption.TabIndex = 85
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.Text = "chkStatus"
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.TabIndex = 86
        '
        'chkConcept
        '
        Me.chkConcept.AutoSize = True
        Me.chkConcept.Text = "chkConcept"
        Me.chkConcept.Name = "chkConcept"
        Me.chkConcept.TabIndex = 87
        '
        'chkRemarks
        '
        Me.chkRemarks.AutoSize = True
        Me.chkRemarks.Text = "chkRemarks"
        Me.chkRemarks.Name = "chkRemarks"
        Me.chkRemarks.TabIndex = 88
        '
        'chkShowComment
        '
        Me.chkShowComment.AutoSize = True
        Me.chkShowComment.Text = "chkShowComment"
        Me.chkShowComment.Name = "chkShowComment"
        Me.chkShowComment.TabIndex = 89
        '
        'chkItemDiscount
        '
        Me.chkItemDiscount.AutoSize = True
        Me.chkItemDiscount.Text = "chkItemDiscount"
        Me.chkItemDiscount.Name = "chkItemDiscount"
        Me.chkItemDiscount.TabIndex = 90
        '
        'optBankTransaction
        '
        Me.optBankTransaction.AutoSize = True
        Me.optBankTransaction.Text = "optBankTransaction"
        Me.optBankTransaction.Name = "optBankTransaction"
        Me.optBankTransaction.TabIndex = 91
        '
        'rbtCustomer
        '
        Me.rbtCustomer.AutoSize = True
        Me.rbtCustomer.Text = "rbtCustomer"
        Me.rbtCustomer.Name = "rbtCustomer"
        Me.rbtCustomer.TabIndex = 92
        '
        'rbtSupplier
        '
        Me.rbtSupplier.AutoSize = True
        Me.rbtSupplier.Text = "rbtSupplier"
        Me.rbtSupplier.Name = "rbtSupplier"
        Me.rbtSupplier.TabIndex = 93
        '
        'rdoOption1
        '
        Me.rdoOption1.AutoSize = True
        Me.rdoOption1.Text = "rdoOption1"
        Me.rdoOption1.Name = "rdoOption1"
        Me.rdoOption1.TabIndex = 94
        '
        'rdoOption2
        '
        Me.rdoOption2.AutoSize = True
        Me.rdoOption2.Text = "rdoOption2"
        Me.rdoOption2.Name = "rdoOption2"
        Me.rdoOption2.TabIndex = 95
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Text = "lblTotal"
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.TabIndex = 96
        '
        'lblTotalAmount
        '
        Me.lblTotalAmount.AutoSize = True
        Me.lblTotalAmount.Text = "lblTotalAmount"
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.lblTotalAmount.TabIndex = 97
        '
        'lblCopies
        '
        Me.lblCopies.AutoSize = True
        Me.lblCopies.Text = "lblCopies"
        Me.lblCopies.Name = "lblCopies"
        Me.lblCopies.TabIndex = 98
        '
        'lblNetAmount
        '
        Me.lblNetAmount.AutoSize = True
        Me.lblNetAmount.Text = "lblNetAmount"
        Me.lblNetAmount.Name = "lblNetAmount"
        Me.lblNetAmount.TabIndex = 99
        '
        'Panel1
        '
        Me.Panel1.Size = New System.Drawing.Size(110, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 100
        '
        'Panel2
        '
        Me.Panel2.Size = New System.Drawing.Size(110, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 101
        '
        'AddButton
        '
        Me.AddButton.Name = "AddButton"
        Me.AddButton.TabIndex = 102
        Me.AddButton.Text = "AddButton"
        '
        'RecalculateButton
        '
        Me.RecalculateButton.Name = "RecalculateButton"
        Me.RecalculateButton.TabIndex = 103
        Me.RecalculateButton.Text = "RecalculateButton"
        '
        'ApplyButton
        '
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.TabIndex = 104
        Me.ApplyButton.Text = "ApplyButton"
        '
        'SaveButton
        '
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.TabIndex = 105
        Me.SaveButton.Text = "SaveButton"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.TabIndex = 106
        Me.ConfirmButton.Text = "ConfirmButton"
        '
        'PrintButton
        '
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.TabIndex = 107
        Me.PrintButton.Text = "PrintButton"
        '
        'CancelButton2
        '
        Me.CancelButton2.Name = "CancelButton2"
        Me.CancelButton2.TabIndex = 108
        Me.CancelButton2.Text = "CancelButton2"
        '
        'frmCashDetail
        '
        Me.ClientSize = New System.Drawing.Size(1000, 760)
        Me.Controls.Add(Me.DetailGrid)
        Me.Controls.Add(Me.LayoutPanel)
        Me.Name = "frmCashDetail"
        '
        'The tender window and the slips read the net total and the two discounts under these names
        '
        Me.ChangeTextBox = Me.txtNetAmount
        Me.ReferenceTextBox2 = Me.txtDiscountAmount
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPanel.ResumeLayout(False)
        Me.LayoutPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before any control field is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
