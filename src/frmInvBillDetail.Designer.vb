Partial Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' The window's queries run through its own clsDataBase.
        _database = New clsDataBase()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainTabControl = New DevComponents.DotNetBar.SuperTabControl()
        Me.GeneralTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.GeneralTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.DetailsTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.DetailsTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.ReportViewer = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.ItemsGrid = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.BillDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.txtBillNumber = New System.Windows.Forms.TextBox()
        Me.txtParty = New System.Windows.Forms.TextBox()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtAgent = New System.Windows.Forms.TextBox()
        Me.txtRefBillNo = New System.Windows.Forms.TextBox()
        Me.txtDueDays = New System.Windows.Forms.TextBox()
        Me.txtDays = New System.Windows.Forms.TextBox()
        Me.txtBillNoDay = New System.Windows.Forms.TextBox()
        Me.txtReference = New System.Windows.Forms.TextBox()
        Me.txtNarration = New System.Windows.Forms.TextBox()
        Me.txtDetail1 = New System.Windows.Forms.TextBox()
        Me.txtDetail2 = New System.Windows.Forms.TextBox()
        Me.RemarksTextBox = New System.Windows.Forms.TextBox()
        Me.NoteTextBox = New System.Windows.Forms.TextBox()
        Me.txtCustomerName1 = New System.Windows.Forms.TextBox()
        Me.txtCustomerName2 = New System.Windows.Forms.TextBox()
        Me.TxtBobCode = New System.Windows.Forms.TextBox()
        Me.txtItemCode = New System.Windows.Forms.TextBox()
        Me.textBoxItmNumber = New System.Windows.Forms.TextBox()
        Me.textBoxBillInfo = New System.Windows.Forms.TextBox()
        Me.txtNum = New System.Windows.Forms.TextBox()
        Me.txtFodec = New System.Windows.Forms.TextBox()
        Me.txtCopies = New System.Windows.Forms.TextBox()
        Me.txtTotalBill = New System.Windows.Forms.TextBox()
        Me.txtTotalVat = New System.Windows.Forms.TextBox()
        Me.txtTotalWith = New System.Windows.Forms.TextBox()
        Me.HeaderInvoiceBox = New System.Windows.Forms.TextBox()
        Me.HeaderInvoiceCopyBox = New System.Windows.Forms.TextBox()
        Me.txtShowNo = New System.Windows.Forms.TextBox()
        Me.txtEventName = New System.Windows.Forms.TextBox()
        Me.txtInstName = New System.Windows.Forms.TextBox()
        Me.txtInstObj = New System.Windows.Forms.TextBox()
        Me.txtInstAddr1 = New System.Windows.Forms.TextBox()
        Me.txtInstRec = New System.Windows.Forms.TextBox()
        Me.txtInstRecTel = New System.Windows.Forms.TextBox()
        Me.txtInvoiceDocNo = New System.Windows.Forms.TextBox()
        Me.txtInvTotal = New System.Windows.Forms.TextBox()
        ' The printed bill's totals before discount, with tax and after discount are the
        ' window's own bill, VAT and with-VAT totals.
        Me.txtInvTotalBeforDisc = Me.txtTotalBill
        Me.txtTotalDiscValue = New System.Windows.Forms.TextBox()
        Me.txtInvTotalAftertDisc = Me.txtTotalWith
        Me.txtInvTotalTax = Me.txtTotalVat
        Me.txtInvBuyPrice = New System.Windows.Forms.TextBox()
        Me.txtInvMarketingPrice = New System.Windows.Forms.TextBox()
        Me.txtBuyCurr = New System.Windows.Forms.TextBox()
        Me.txtBuyForCurr = New System.Windows.Forms.TextBox()
        Me.txtSellCurr = New System.Windows.Forms.TextBox()
        Me.txtSellforCurr = New System.Windows.Forms.TextBox()
        Me.txtInvCurrancy = New System.Windows.Forms.TextBox()
        Me.txtcurrancyrate = New System.Windows.Forms.TextBox()
        Me.txtCntcurrencyRate = New System.Windows.Forms.TextBox()
        Me.txtCurrencysym = New System.Windows.Forms.TextBox()
        Me.txtPercentValue = New System.Windows.Forms.TextBox()
        Me.txtORDERDISCOUNTVALUE = New System.Windows.Forms.TextBox()
        Me.txtOrderSliceQTY = New System.Windows.Forms.TextBox()
        Me.txtOrderQTYValue = New System.Windows.Forms.TextBox()
        Me.txtOrderCashSum = New System.Windows.Forms.TextBox()
        Me.txtOrderCashDisc = New System.Windows.Forms.TextBox()
        Me.txtOrderCashTotal = New System.Windows.Forms.TextBox()
        Me.txtOrderCashTotalWithTax = New System.Windows.Forms.TextBox()
        Me.txtOrderCashTax = New System.Windows.Forms.TextBox()
        Me.txtOrderCurrancy = New System.Windows.Forms.TextBox()
        Me.cusOrderAvgWeight = New ValueTextBox()
        Me.ddlInwardOutward = New System.Windows.Forms.ComboBox()
        Me.ddlRefBillType = New System.Windows.Forms.ComboBox()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.cmbMode = New System.Windows.Forms.ComboBox()
        Me.cmbPartyName2 = New System.Windows.Forms.ComboBox()
        Me.cmbBillType = New System.Windows.Forms.ComboBox()
        Me.cmbPrintType = New System.Windows.Forms.ComboBox()
        Me.cmbStation = New System.Windows.Forms.ComboBox()
        Me.cmbBillDetCus = New System.Windows.Forms.ComboBox()
        Me.cboFontSize = New System.Windows.Forms.ComboBox()
        Me.ItemComboBox = New System.Windows.Forms.ComboBox()
        Me.CustomerComboBox = New System.Windows.Forms.ComboBox()
        Me.dtpBillDate = New System.Windows.Forms.DateTimePicker()
        Me.DueDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.dtpRefBillDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpPaymentDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpShowDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpInvoiceDIsp = New System.Windows.Forms.DateTimePicker()
        Me.dtpInvoicesMetDisp = New System.Windows.Forms.DateTimePicker()
        Me.PaidCheckBox = New System.Windows.Forms.CheckBox()
        Me.chkOption1 = New System.Windows.Forms.CheckBox()
        Me.chkOption2 = New System.Windows.Forms.CheckBox()
        Me.chkOption3 = New System.Windows.Forms.CheckBox()
        Me.chkOption4 = New System.Windows.Forms.CheckBox()
        Me.chkOption5 = New System.Windows.Forms.CheckBox()
        Me.chkOption6 = New System.Windows.Forms.CheckBox()
        Me.chkOption7 = New System.Windows.Forms.CheckBox()
        Me.cboxBox = New System.Windows.Forms.CheckBox()
        Me.ckFodecComput = New System.Windows.Forms.CheckBox()
        Me.chkUpdateParty = New System.Windows.Forms.CheckBox()
        Me.chkBuyPrice = New System.Windows.Forms.CheckBox()
        Me.chkSellPrice = New System.Windows.Forms.CheckBox()
        Me.chkdiscount = New System.Windows.Forms.CheckBox()
        Me.chkCurrency = New System.Windows.Forms.CheckBox()
        Me.ChkCloseSale = New System.Windows.Forms.CheckBox()
        Me.ShowLogoCheck = New System.Windows.Forms.CheckBox()
        Me.DateInvBillCheck = New System.Windows.Forms.CheckBox()
        Me.DateInvBillDueCheck = New System.Windows.Forms.CheckBox()
        Me.radioPercent = New System.Windows.Forms.RadioButton()
        Me.radioValue = New System.Windows.Forms.RadioButton()
        Me.rdSlice = New System.Windows.Forms.RadioButton()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.MoveUpButton = New System.Windows.Forms.Button()
        Me.MoveDownButton = New System.Windows.Forms.Button()
        Me.EmployeeButton = New System.Windows.Forms.Button()
        Me.btnInsertNewItem = New System.Windows.Forms.Button()
        Me.btnSaveItem = New System.Windows.Forms.Button()
        Me.btnDeleteItem = New System.Windows.Forms.Button()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.GeneralTabPanel.SuspendLayout()
        Me.DetailsTabPanel.SuspendLayout()
        Me.DetailPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.GeneralTabPanel)
        Me.MainTabControl.Controls.Add(Me.DetailsTabPanel)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedTabIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1000, 860)
        Me.MainTabControl.TabIndex = 0
        Me.MainTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.GeneralTab, Me.DetailsTab})
        '
        'GeneralTabPanel
        '
        Me.GeneralTabPanel.Controls.Add(Me.ItemsGrid)
        Me.GeneralTabPanel.Controls.Add(Me.DetailPanel)
        Me.GeneralTabPanel.Controls.Add(Me.FooterPanel)
        Me.GeneralTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralTabPanel.Location = New System.Drawing.Point(0, 29)
        Me.GeneralTabPanel.Name = "GeneralTabPanel"
        Me.GeneralTabPanel.Size = New System.Drawing.Size(1000, 831)
        Me.GeneralTabPanel.TabIndex = 1
        Me.GeneralTabPanel.TabItem = Me.GeneralTab
        '
        'GeneralTab
        '
        Me.GeneralTab.AttachedControl = Me.GeneralTabPanel
        Me.GeneralTab.GlobalItem = False
        Me.GeneralTab.Name = "GeneralTab"
        Me.GeneralTab.Text = "Bill"
        '
        'DetailsTabPanel
        '
        Me.DetailsTabPanel.Controls.Add(Me.ReportViewer)
        Me.DetailsTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsTabPanel.Location = New System.Drawing.Point(0, 29)
        Me.DetailsTabPanel.Name = "DetailsTabPanel"
        Me.DetailsTabPanel.Size = New System.Drawing.Size(1000, 831)
        Me.DetailsTabPanel.TabIndex = 2
        Me.DetailsTabPanel.TabItem = Me.DetailsTab
        '
        'DetailsTab
        '
        Me.DetailsTab.AttachedControl = Me.DetailsTabPanel
        Me.DetailsTab.GlobalItem = False
        Me.DetailsTab.Name = "DetailsTab"
        Me.DetailsTab.Text = "Preview"
        '
        'ReportViewer
        '
        Me.ReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer.Name = "ReportViewer"
        Me.ReportViewer.Size = New System.Drawing.Size(1000, 831)
        Me.ReportViewer.TabIndex = 0
        '
        'DetailPanel
        '
        Me.DetailPanel.Controls.Add(Me.txtBillNumber)
        Me.DetailPanel.Controls.Add(Me.txtParty)
        Me.DetailPanel.Controls.Add(Me.txtAccount)
        Me.DetailPanel.Controls.Add(Me.txtContact)
        Me.DetailPanel.Controls.Add(Me.txtAddress)
        Me.DetailPanel.Controls.Add(Me.txtPhone)
        Me.DetailPanel.Controls.Add(Me.txtMobile)
        Me.DetailPanel.Controls.Add(Me.txtAgent)
        Me.DetailPanel.Controls.Add(Me.txtRefBillNo)
        Me.DetailPanel.Controls.Add(Me.txtDueDays)
        Me.DetailPanel.Controls.Add(Me.txtDays)
        Me.DetailPanel.Controls.Add(Me.txtBillNoDay)
        Me.DetailPanel.Controls.Add(Me.txtReference)
        Me.DetailPanel.Controls.Add(Me.txtNarration)
        Me.DetailPanel.Controls.Add(Me.txtDetail1)
        Me.DetailPanel.Controls.Add(Me.txtDetail2)
        Me.DetailPanel.Controls.Add(Me.RemarksTextBox)
        Me.DetailPanel.Controls.Add(Me.NoteTextBox)
        Me.DetailPanel.Controls.Add(Me.txtCustomerName1)
        Me.DetailPanel.Controls.Add(Me.txtCustomerName2)
        Me.DetailPanel.Controls.Add(Me.TxtBobCode)
        Me.DetailPanel.Controls.Add(Me.txtItemCode)
        Me.DetailPanel.Controls.Add(Me.textBoxItmNumber)
        Me.DetailPanel.Controls.Add(Me.textBoxBillInfo)
        Me.DetailPanel.Controls.Add(Me.txtNum)
        Me.DetailPanel.Controls.Add(Me.txtFodec)
        Me.DetailPanel.Controls.Add(Me.txtCopies)
        Me.DetailPanel.Controls.Add(Me.txtTotalBill)
        Me.DetailPanel.Controls.Add(Me.txtTotalVat)
        Me.DetailPanel.Controls.Add(Me.txtTotalWith)
        Me.DetailPanel.Controls.Add(Me.HeaderInvoiceBox)
        Me.DetailPanel.Controls.Add(Me.HeaderInvoiceCopyBox)
        Me.DetailPanel.Controls.Add(Me.txtShowNo)
        Me.DetailPanel.Controls.Add(Me.txtEventName)
        Me.DetailPanel.Controls.Add(Me.txtInstName)
        Me.DetailPanel.Controls.Add(Me.txtInstObj)
        Me.DetailPanel.Controls.Add(Me.txtInstAddr1)
        Me.DetailPanel.Controls.Add(Me.txtInstRec)
        Me.DetailPanel.Controls.Add(Me.txtInstRecTel)
        Me.DetailPanel.Controls.Add(Me.txtInvoiceDocNo)
        Me.DetailPanel.Controls.Add(Me.txtInvTotal)
        Me.DetailPanel.Controls.Add(Me.txtTotalDiscValue)
        Me.DetailPanel.Controls.Add(Me.txtInvBuyPrice)
        Me.DetailPanel.Controls.Add(Me.txtInvMarketingPrice)
        Me.DetailPanel.Controls.Add(Me.txtBuyCurr)
        Me.DetailPanel.Controls.Add(Me.txtBuyForCurr)
        Me.DetailPanel.Controls.Add(Me.txtSellCurr)
        Me.DetailPanel.Controls.Add(Me.txtSellforCurr)
        Me.DetailPanel.Controls.Add(Me.txtInvCurrancy)
        Me.DetailPanel.Controls.Add(Me.txtcurrancyrate)
        Me.DetailPanel.Controls.Add(Me.txtCntcurrencyRate)
        Me.DetailPanel.Controls.Add(Me.txtCurrencysym)
        Me.DetailPanel.Controls.Add(Me.txtPercentValue)
        Me.DetailPanel.Controls.Add(Me.txtORDERDISCOUNTVALUE)
        Me.DetailPanel.Controls.Add(Me.txtOrderSliceQTY)
        Me.DetailPanel.Controls.Add(Me.txtOrderQTYValue)
        Me.DetailPanel.Controls.Add(Me.txtOrderCashSum)
        Me.DetailPanel.Controls.Add(Me.txtOrderCashDisc)
        Me.DetailPanel.Controls.Add(Me.txtOrderCashTotal)
        Me.DetailPanel.Controls.Add(Me.txtOrderCashTotalWithTax)
        Me.DetailPanel.Controls.Add(Me.txtOrderCashTax)
        Me.DetailPanel.Controls.Add(Me.txtOrderCurrancy)
        Me.DetailPanel.Controls.Add(Me.cusOrderAvgWeight)
        Me.DetailPanel.Controls.Add(Me.ddlInwardOutward)
        Me.DetailPanel.Controls.Add(Me.ddlRefBillType)
        Me.DetailPanel.Controls.Add(Me.cmbType)
        Me.DetailPanel.Controls.Add(Me.cmbMode)
        Me.DetailPanel.Controls.Add(Me.cmbPartyName2)
        Me.DetailPanel.Controls.Add(Me.cmbBillType)
        Me.DetailPanel.Controls.Add(Me.cmbPrintType)
        Me.DetailPanel.Controls.Add(Me.cmbStation)
        Me.DetailPanel.Controls.Add(Me.cmbBillDetCus)
        Me.DetailPanel.Controls.Add(Me.cboFontSize)
        Me.DetailPanel.Controls.Add(Me.ItemComboBox)
        Me.DetailPanel.Controls.Add(Me.CustomerComboBox)
        Me.DetailPanel.Controls.Add(Me.dtpBillDate)
        Me.DetailPanel.Controls.Add(Me.DueDatePicker)
        Me.DetailPanel.Controls.Add(Me.dtpRefBillDate)
        Me.DetailPanel.Controls.Add(Me.dtpPaymentDate)
        Me.DetailPanel.Controls.Add(Me.dtpShowDate)
        Me.DetailPanel.Controls.Add(Me.dtpInvoiceDIsp)
        Me.DetailPanel.Controls.Add(Me.dtpInvoicesMetDisp)
        Me.DetailPanel.Controls.Add(Me.PaidCheckBox)
        Me.DetailPanel.Controls.Add(Me.chkOption1)
        Me.DetailPanel.Controls.Add(Me.chkOption2)
        Me.DetailPanel.Controls.Add(Me.chkOption3)
        Me.DetailPanel.Controls.Add(Me.chkOption4)
        Me.DetailPanel.Controls.Add(Me.chkOption5)
        Me.DetailPanel.Controls.Add(Me.chkOption6)
        Me.DetailPanel.Controls.Add(Me.chkOption7)
        Me.DetailPanel.Controls.Add(Me.cboxBox)
        Me.DetailPanel.Controls.Add(Me.ckFodecComput)
        Me.DetailPanel.Controls.Add(Me.chkUpdateParty)
        Me.DetailPanel.Controls.Add(Me.chkBuyPrice)
        Me.DetailPanel.Controls.Add(Me.chkSellPrice)
        Me.DetailPanel.Controls.Add(Me.chkdiscount)
        Me.DetailPanel.Controls.Add(Me.chkCurrency)
        Me.DetailPanel.Controls.Add(Me.ChkCloseSale)
        Me.DetailPanel.Controls.Add(Me.ShowLogoCheck)
        Me.DetailPanel.Controls.Add(Me.DateInvBillCheck)
        Me.DetailPanel.Controls.Add(Me.DateInvBillDueCheck)
        Me.DetailPanel.Controls.Add(Me.radioPercent)
        Me.DetailPanel.Controls.Add(Me.radioValue)
        Me.DetailPanel.Controls.Add(Me.rdSlice)
        Me.DetailPanel.AutoScroll = True
        Me.DetailPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.DetailPanel.Location = New System.Drawing.Point(0, 0)
        Me.DetailPanel.Name = "DetailPanel"
        Me.DetailPanel.Size = New System.Drawing.Size(1000, 512)
        Me.DetailPanel.TabIndex = 0
        '
        'txtBillNumber
        '
        Me.txtBillNumber.Location = New System.Drawing.Point(8, 6)
        Me.txtBillNumber.Name = "txtBillNumber"
        Me.txtBillNumber.Size = New System.Drawing.Size(150, 24)
        Me.txtBillNumber.TabIndex = 0
        '
        'txtParty
        '
        Me.txtParty.Location = New System.Drawing.Point(168, 6)
        Me.txtParty.Name = "txtParty"
        Me.txtParty.Size = New System.Drawing.Size(150, 24)
        Me.txtParty.TabIndex = 1
        '
        'txtAccount
        '
        Me.txtAccount.Location = New System.Drawing.Point(328, 6)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(150, 24)
        Me.txtAccount.TabIndex = 2
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(488, 6)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(150, 24)
        Me.txtContact.TabIndex = 3
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(648, 6)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(150, 24)
        Me.txtAddress.TabIndex = 4
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(808, 6)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(150, 24)
        Me.txtPhone.TabIndex = 5
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(8, 34)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(150, 24)
        Me.txtMobile.TabIndex = 6
        '
        'txtAgent
        '
        Me.txtAgent.Location = New System.Drawing.Point(168, 34)
        Me.txtAgent.Name = "txtAgent"
        Me.txtAgent.Size = New System.Drawing.Size(150, 24)
        Me.txtAgent.TabIndex = 7
        '
        'txtRefBillNo
        '
        Me.txtRefBillNo.Location = New System.Drawing.Point(328, 34)
        Me.txtRefBillNo.Name = "txtRefBillNo"
        Me.txtRefBillNo.Size = New System.Drawing.Size(150, 24)
        Me.txtRefBillNo.TabIndex = 8
        '
        'txtDueDays
        '
        Me.txtDueDays.Location = New System.Drawing.Point(488, 34)
        Me.txtDueDays.Name = "txtDueDays"
        Me.txtDueDays.Size = New System.Drawing.Size(150, 24)
        Me.txtDueDays.TabIndex = 9
        '
        'txtDays
        '
        Me.txtDays.Location = New System.Drawing.Point(648, 34)
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Size = New System.Drawing.Size(150, 24)
        Me.txtDays.TabIndex = 10
        '
        'txtBillNoDay
        '
        Me.txtBillNoDay.Location = New System.Drawing.Point(808, 34)
        Me.txtBillNoDay.Name = "txtBillNoDay"
        Me.txtBillNoDay.Size = New System.Drawing.Size(150, 24)
        Me.txtBillNoDay.TabIndex = 11
        '
        'txtReference
        '
        Me.txtReference.Location = New System.Drawing.Point(8, 62)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(150, 24)
        Me.txtReference.TabIndex = 12
        '
        'txtNarration
        '
        Me.txtNarration.Location = New System.Drawing.Point(168, 62)
        Me.txtNarration.Name = "txtNarration"
        Me.txtNarration.Size = New System.Drawing.Size(150, 24)
        Me.txtNarration.TabIndex = 13
        '
        'txtDetail1
        '
        Me.txtDetail1.Location = New System.Drawing.Point(328, 62)
        Me.txtDetail1.Name = "txtDetail1"
        Me.txtDetail1.Size = New System.Drawing.Size(150, 24)
        Me.txtDetail1.TabIndex = 14
        '
        'txtDetail2
        '
        Me.txtDetail2.Location = New System.Drawing.Point(488, 62)
        Me.txtDetail2.Name = "txtDetail2"
        Me.txtDetail2.Size = New System.Drawing.Size(150, 24)
        Me.txtDetail2.TabIndex = 15
        '
        'RemarksTextBox
        '
        Me.RemarksTextBox.Location = New System.Drawing.Point(648, 62)
        Me.RemarksTextBox.Name = "RemarksTextBox"
        Me.RemarksTextBox.Size = New System.Drawing.Size(150, 24)
        Me.RemarksTextBox.TabIndex = 16
        '
        'NoteTextBox
        '
        Me.NoteTextBox.Location = New System.Drawing.Point(808, 62)
        Me.NoteTextBox.Name = "NoteTextBox"
        Me.NoteTextBox.Size = New System.Drawing.Size(150, 24)
        Me.NoteTextBox.TabIndex = 17
        '
        'txtCustomerName1
        '
        Me.txtCustomerName1.Location = New System.Drawing.Point(8, 90)
        Me.txtCustomerName1.Name = "txtCustomerName1"
        Me.txtCustomerName1.Size = New System.Drawing.Size(150, 24)
        Me.txtCustomerName1.TabIndex = 18
        '
        'txtCustomerName2
        '
        Me.txtCustomerName2.Location = New System.Drawing.Point(168, 90)
        Me.txtCustomerName2.Name = "txtCustomerName2"
        Me.txtCustomerName2.Size = New System.Drawing.Size(150, 24)
        Me.txtCustomerName2.TabIndex = 19
        '
        'TxtBobCode
        '
        Me.TxtBobCode.Location = New System.Drawing.Point(328, 90)
        Me.TxtBobCode.Name = "TxtBobCode"
        Me.TxtBobCode.Size = New System.Drawing.Size(150, 24)
        Me.TxtBobCode.TabIndex = 20
        '
        'txtItemCode
        '
        Me.txtItemCode.Location = New System.Drawing.Point(488, 90)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(150, 24)
        Me.txtItemCode.TabIndex = 21
        '
        'textBoxItmNumber
        '
        Me.textBoxItmNumber.Location = New System.Drawing.Point(648, 90)
        Me.textBoxItmNumber.Name = "textBoxItmNumber"
        Me.textBoxItmNumber.Size = New System.Drawing.Size(150, 24)
        Me.textBoxItmNumber.TabIndex = 22
        '
        'textBoxBillInfo
        '
        Me.textBoxBillInfo.Location = New System.Drawing.Point(808, 90)
        Me.textBoxBillInfo.Name = "textBoxBillInfo"
        Me.textBoxBillInfo.Size = New System.Drawing.Size(150, 24)
        Me.textBoxBillInfo.TabIndex = 23
        '
        'txtNum
        '
        Me.txtNum.Location = New System.Drawing.Point(8, 118)
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(150, 24)
        Me.txtNum.TabIndex = 24
        '
        'txtFodec
        '
        Me.txtFodec.Location = New System.Drawing.Point(168, 118)
        Me.txtFodec.Name = "txtFodec"
        Me.txtFodec.Size = New System.Drawing.Size(150, 24)
        Me.txtFodec.TabIndex = 25
        '
        'txtCopies
        '
        Me.txtCopies.Location = New System.Drawing.Point(328, 118)
        Me.txtCopies.Name = "txtCopies"
        Me.txtCopies.Size = New System.Drawing.Size(150, 24)
        Me.txtCopies.TabIndex = 26
        '
        'txtTotalBill
        '
        Me.txtTotalBill.Location = New System.Drawing.Point(488, 118)
        Me.txtTotalBill.Name = "txtTotalBill"
        Me.txtTotalBill.Size = New System.Drawing.Size(150, 24)
        Me.txtTotalBill.TabIndex = 27
        '
        'txtTotalVat
        '
        Me.txtTotalVat.Location = New System.Drawing.Point(648, 118)
        Me.txtTotalVat.Name = "txtTotalVat"
        Me.txtTotalVat.Size = New System.Drawing.Size(150, 24)
        Me.txtTotalVat.TabIndex = 28
        '
        'txtTotalWith
        '
        Me.txtTotalWith.Location = New System.Drawing.Point(808, 118)
        Me.txtTotalWith.Name = "txtTotalWith"
        Me.txtTotalWith.Size = New System.Drawing.Size(150, 24)
        Me.txtTotalWith.TabIndex = 29
        '
        'HeaderInvoiceBox
        '
        Me.HeaderInvoiceBox.Location = New System.Drawing.Point(8, 146)
        Me.HeaderInvoiceBox.Name = "HeaderInvoiceBox"
        Me.HeaderInvoiceBox.Size = New System.Drawing.Size(150, 24)
        Me.HeaderInvoiceBox.TabIndex = 30
        '
        'HeaderInvoiceCopyBox
        '
        Me.HeaderInvoiceCopyBox.Location = New System.Drawing.Point(168, 146)
        Me.HeaderInvoiceCopyBox.Name = "HeaderInvoiceCopyBox"
        Me.HeaderInvoiceCopyBox.Size = New System.Drawing.Size(150, 24)
        Me.HeaderInvoiceCopyBox.TabIndex = 31
        '
        'txtShowNo
        '
        Me.txtShowNo.Location = New System.Drawing.Point(328, 146)
        Me.txtShowNo.Name = "txtShowNo"
        Me.txtShowNo.Size = New System.Drawing.Size(150, 24)
        Me.txtShowNo.TabIndex = 32
        '
        'txtEventName
        '
        Me.txtEventName.Location = New System.Drawing.Point(488, 146)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Size = New System.Drawing.Size(150, 24)
        Me.txtEventName.TabIndex = 33
        '
        'txtInstName
        '
        Me.txtInstName.Location = New System.Drawing.Point(648, 146)
        Me.txtInstName.Name = "txtInstName"
        Me.txtInstName.Size = New System.Drawing.Size(150, 24)
        Me.txtInstName.TabIndex = 34
        '
        'txtInstObj
        '
        Me.txtInstObj.Location = New System.Drawing.Point(808, 146)
        Me.txtInstObj.Name = "txtInstObj"
        Me.txtInstObj.Size = New System.Drawing.Size(150, 24)
        Me.txtInstObj.TabIndex = 35
        '
        'txtInstAddr1
        '
        Me.txtInstAddr1.Location = New System.Drawing.Point(8, 174)
        Me.txtInstAddr1.Name = "txtInstAddr1"
        Me.txtInstAddr1.Size = New System.Drawing.Size(150, 24)
        Me.txtInstAddr1.TabIndex = 36
        '
        'txtInstRec
        '
        Me.txtInstRec.Location = New System.Drawing.Point(168, 174)
        Me.txtInstRec.Name = "txtInstRec"
        Me.txtInstRec.Size = New System.Drawing.Size(150, 24)
        Me.txtInstRec.TabIndex = 37
        '
        'txtInstRecTel
        '
        Me.txtInstRecTel.Location = New System.Drawing.Point(328, 174)
        Me.txtInstRecTel.Name = "txtInstRecTel"
        Me.txtInstRecTel.Size = New System.Drawing.Size(150, 24)
        Me.txtInstRecTel.TabIndex = 38
        '
        'txtInvoiceDocNo
        '
        Me.txtInvoiceDocNo.Location = New System.Drawing.Point(488, 174)
        Me.txtInvoiceDocNo.Name = "txtInvoiceDocNo"
        Me.txtInvoiceDocNo.Size = New System.Drawing.Size(150, 24)
        Me.txtInvoiceDocNo.TabIndex = 39
        '
        'txtInvTotal
        '
        Me.txtInvTotal.Location = New System.Drawing.Point(648, 174)
        Me.txtInvTotal.Name = "txtInvTotal"
        Me.txtInvTotal.Size = New System.Drawing.Size(150, 24)
        Me.txtInvTotal.TabIndex = 40
                '
        'txtTotalDiscValue
        '
        Me.txtTotalDiscValue.Location = New System.Drawing.Point(8, 202)
        Me.txtTotalDiscValue.Name = "txtTotalDiscValue"
        Me.txtTotalDiscValue.Size = New System.Drawing.Size(150, 24)
        Me.txtTotalDiscValue.TabIndex = 42
                '
        'txtInvBuyPrice
        '
        Me.txtInvBuyPrice.Location = New System.Drawing.Point(488, 202)
        Me.txtInvBuyPrice.Name = "txtInvBuyPrice"
        Me.txtInvBuyPrice.Size = New System.Drawing.Size(150, 24)
        Me.txtInvBuyPrice.TabIndex = 45
        '
        'txtInvMarketingPrice
        '
        Me.txtInvMarketingPrice.Location = New System.Drawing.Point(648, 202)
        Me.txtInvMarketingPrice.Name = "txtInvMarketingPrice"
        Me.txtInvMarketingPrice.Size = New System.Drawing.Size(150, 24)
        Me.txtInvMarketingPrice.TabIndex = 46
        '
        'txtBuyCurr
        '
        Me.txtBuyCurr.Location = New System.Drawing.Point(808, 202)
        Me.txtBuyCurr.Name = "txtBuyCurr"
        Me.txtBuyCurr.Size = New System.Drawing.Size(150, 24)
        Me.txtBuyCurr.TabIndex = 47
        '
        'txtBuyForCurr
        '
        Me.txtBuyForCurr.Location = New System.Drawing.Point(8, 230)
        Me.txtBuyForCurr.Name = "txtBuyForCurr"
        Me.txtBuyForCurr.Size = New System.Drawing.Size(150, 24)
        Me.txtBuyForCurr.TabIndex = 48
        '
        'txtSellCurr
        '
        Me.txtSellCurr.Location = New System.Drawing.Point(168, 230)
        Me.txtSellCurr.Name = "txtSellCurr"
        Me.txtSellCurr.Size = New System.Drawing.Size(150, 24)
        Me.txtSellCurr.TabIndex = 49
        '
        'txtSellforCurr
        '
        Me.txtSellforCurr.Location = New System.Drawing.Point(328, 230)
        Me.txtSellforCurr.Name = "txtSellforCurr"
        Me.txtSellforCurr.Size = New System.Drawing.Size(150, 24)
        Me.txtSellforCurr.TabIndex = 50
        '
        'txtInvCurrancy
        '
        Me.txtInvCurrancy.Location = New System.Drawing.Point(488, 230)
        Me.txtInvCurrancy.Name = "txtInvCurrancy"
        Me.txtInvCurrancy.Size = New System.Drawing.Size(150, 24)
        Me.txtInvCurrancy.TabIndex = 51
        '
        'txtcurrancyrate
        '
        Me.txtcurrancyrate.Location = New System.Drawing.Point(648, 230)
        Me.txtcurrancyrate.Name = "txtcurrancyrate"
        Me.txtcurrancyrate.Size = New System.Drawing.Size(150, 24)
        Me.txtcurrancyrate.TabIndex = 52
        '
        'txtCntcurrencyRate
        '
        Me.txtCntcurrencyRate.Location = New System.Drawing.Point(808, 230)
        Me.txtCntcurrencyRate.Name = "txtCntcurrencyRate"
        Me.txtCntcurrencyRate.Size = New System.Drawing.Size(150, 24)
        Me.txtCntcurrencyRate.TabIndex = 53
        '
        'txtCurrencysym
        '
        Me.txtCurrencysym.Location = New System.Drawing.Point(8, 258)
        Me.txtCurrencysym.Name = "txtCurrencysym"
        Me.txtCurrencysym.Size = New System.Drawing.Size(150, 24)
        Me.txtCurrencysym.TabIndex = 54
        '
        'txtPercentValue
        '
        Me.txtPercentValue.Location = New System.Drawing.Point(168, 258)
        Me.txtPercentValue.Name = "txtPercentValue"
        Me.txtPercentValue.Size = New System.Drawing.Size(150, 24)
        Me.txtPercentValue.TabIndex = 55
        '
        'txtORDERDISCOUNTVALUE
        '
        Me.txtORDERDISCOUNTVALUE.Location = New System.Drawing.Point(328, 258)
        Me.txtORDERDISCOUNTVALUE.Name = "txtORDERDISCOUNTVALUE"
        Me.txtORDERDISCOUNTVALUE.Size = New System.Drawing.Size(150, 24)
        Me.txtORDERDISCOUNTVALUE.TabIndex = 56
        '
        'txtOrderSliceQTY
        '
        Me.txtOrderSliceQTY.Location = New System.Drawing.Point(488, 258)
        Me.txtOrderSliceQTY.Name = "txtOrderSliceQTY"
        Me.txtOrderSliceQTY.Size = New System.Drawing.Size(150, 24)
        Me.txtOrderSliceQTY.TabIndex = 57
        '
        'txtOrderQTYValue
        '
        Me.txtOrderQTYValue.Location = New System.Drawing.Point(648, 258)
        Me.txtOrderQTYValue.Name = "txtOrderQTYValue"
        Me.txtOrderQTYValue.Size = New System.Drawing.Size(150, 24)
        Me.txtOrderQTYValue.TabIndex = 58
        '
        'txtOrderCashSum
        '
        Me.txtOrderCashSum.Location = New System.Drawing.Point(808, 258)
        Me.txtOrderCashSum.Name = "txtOrderCashSum"
        Me.txtOrderCashSum.Size = New System.Drawing.Size(150, 24)
        Me.txtOrderCashSum.TabIndex = 59
        '
        'txtOrderCashDisc
        '
        Me.txtOrderCashDisc.Location = New System.Drawing.Point(8, 286)
        Me.txtOrderCashDisc.Name = "txtOrderCashDisc"
        Me.txtOrderCashDisc.Size = New System.Drawing.Size(150, 24)
        Me.txtOrderCashDisc.TabIndex = 60
        '
        'txtOrderCashTotal
        '
        Me.txtOrderCashTotal.Location = New System.Drawing.Point(168, 286)
        Me.txtOrderCashTotal.Name = "txtOrderCashTotal"
        Me.txtOrderCashTotal.Size = New System.Drawing.Size(150, 24)
        Me.txtOrderCashTotal.TabIndex = 61
        '
        'txtOrderCashTotalWithTax
        '
        Me.txtOrderCashTotalWithTax.Location = New System.Drawing.Point(328, 286)
        Me.txtOrderCashTotalWithTax.Name = "txtOrderCashTotalWithTax"
        Me.txtOrderCashTotalWithTax.Size = New System.Drawing.Size(150, 24)
        Me.txtOrderCashTotalWithTax.TabIndex = 62
        '
        'txtOrderCashTax
        '
        Me.txtOrderCashTax.Location = New System.Drawing.Point(488, 286)
        Me.txtOrderCashTax.Name = "txtOrderCashTax"
        Me.txtOrderCashTax.Size = New System.Drawing.Size(150, 24)
        Me.txtOrderCashTax.TabIndex = 63
        '
        'txtOrderCurrancy
        '
        Me.txtOrderCurrancy.Location = New System.Drawing.Point(648, 286)
        Me.txtOrderCurrancy.Name = "txtOrderCurrancy"
        Me.txtOrderCurrancy.Size = New System.Drawing.Size(150, 24)
        Me.txtOrderCurrancy.TabIndex = 64
        '
        'cusOrderAvgWeight
        '
        Me.cusOrderAvgWeight.Location = New System.Drawing.Point(808, 286)
        Me.cusOrderAvgWeight.Name = "cusOrderAvgWeight"
        Me.cusOrderAvgWeight.Size = New System.Drawing.Size(150, 24)
        Me.cusOrderAvgWeight.TabIndex = 65
        '
        'ddlInwardOutward
        '
        Me.ddlInwardOutward.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlInwardOutward.Location = New System.Drawing.Point(8, 314)
        Me.ddlInwardOutward.Name = "ddlInwardOutward"
        Me.ddlInwardOutward.Size = New System.Drawing.Size(150, 24)
        Me.ddlInwardOutward.TabIndex = 66
        '
        'ddlRefBillType
        '
        Me.ddlRefBillType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlRefBillType.Location = New System.Drawing.Point(168, 314)
        Me.ddlRefBillType.Name = "ddlRefBillType"
        Me.ddlRefBillType.Size = New System.Drawing.Size(150, 24)
        Me.ddlRefBillType.TabIndex = 67
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Location = New System.Drawing.Point(328, 314)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(150, 24)
        Me.cmbType.TabIndex = 68
        '
        'cmbMode
        '
        Me.cmbMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMode.Location = New System.Drawing.Point(488, 314)
        Me.cmbMode.Name = "cmbMode"
        Me.cmbMode.Size = New System.Drawing.Size(150, 24)
        Me.cmbMode.TabIndex = 69
        '
        'cmbPartyName2
        '
        Me.cmbPartyName2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPartyName2.Location = New System.Drawing.Point(648, 314)
        Me.cmbPartyName2.Name = "cmbPartyName2"
        Me.cmbPartyName2.Size = New System.Drawing.Size(150, 24)
        Me.cmbPartyName2.TabIndex = 70
        '
        'cmbBillType
        '
        Me.cmbBillType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBillType.Location = New System.Drawing.Point(808, 314)
        Me.cmbBillType.Name = "cmbBillType"
        Me.cmbBillType.Size = New System.Drawing.Size(150, 24)
        Me.cmbBillType.TabIndex = 71
        '
        'cmbPrintType
        '
        Me.cmbPrintType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrintType.Location = New System.Drawing.Point(8, 342)
        Me.cmbPrintType.Name = "cmbPrintType"
        Me.cmbPrintType.Size = New System.Drawing.Size(150, 24)
        Me.cmbPrintType.TabIndex = 72
        '
        'cmbStation
        '
        Me.cmbStation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStation.Location = New System.Drawing.Point(168, 342)
        Me.cmbStation.Name = "cmbStation"
        Me.cmbStation.Size = New System.Drawing.Size(150, 24)
        Me.cmbStation.TabIndex = 73
        '
        'cmbBillDetCus
        '
        Me.cmbBillDetCus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBillDetCus.Location = New System.Drawing.Point(328, 342)
        Me.cmbBillDetCus.Name = "cmbBillDetCus"
        Me.cmbBillDetCus.Size = New System.Drawing.Size(150, 24)
        Me.cmbBillDetCus.TabIndex = 74
        '
        'cboFontSize
        '
        Me.cboFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontSize.Location = New System.Drawing.Point(488, 342)
        Me.cboFontSize.Name = "cboFontSize"
        Me.cboFontSize.Size = New System.Drawing.Size(150, 24)
        Me.cboFontSize.TabIndex = 75
        '
        'ItemComboBox
        '
        Me.ItemComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ItemComboBox.Location = New System.Drawing.Point(648, 342)
        Me.ItemComboBox.Name = "ItemComboBox"
        Me.ItemComboBox.Size = New System.Drawing.Size(150, 24)
        Me.ItemComboBox.TabIndex = 76
        '
        'CustomerComboBox
        '
        Me.CustomerComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CustomerComboBox.Location = New System.Drawing.Point(808, 342)
        Me.CustomerComboBox.Name = "CustomerComboBox"
        Me.CustomerComboBox.Size = New System.Drawing.Size(150, 24)
        Me.CustomerComboBox.TabIndex = 77
        '
        'dtpBillDate
        '
        Me.dtpBillDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpBillDate.Location = New System.Drawing.Point(8, 370)
        Me.dtpBillDate.Name = "dtpBillDate"
        Me.dtpBillDate.Size = New System.Drawing.Size(150, 24)
        Me.dtpBillDate.TabIndex = 78
        '
        'DueDatePicker
        '
        Me.DueDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DueDatePicker.Location = New System.Drawing.Point(168, 370)
        Me.DueDatePicker.Name = "DueDatePicker"
        Me.DueDatePicker.Size = New System.Drawing.Size(150, 24)
        Me.DueDatePicker.TabIndex = 79
        '
        'dtpRefBillDate
        '
        Me.dtpRefBillDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpRefBillDate.Location = New System.Drawing.Point(328, 370)
        Me.dtpRefBillDate.Name = "dtpRefBillDate"
        Me.dtpRefBillDate.Size = New System.Drawing.Size(150, 24)
        Me.dtpRefBillDate.TabIndex = 80
        '
        'dtpPaymentDate
        '
        Me.dtpPaymentDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPaymentDate.Location = New System.Drawing.Point(488, 370)
        Me.dtpPaymentDate.Name = "dtpPaymentDate"
        Me.dtpPaymentDate.Size = New System.Drawing.Size(150, 24)
        Me.dtpPaymentDate.TabIndex = 81
        '
        'dtpShowDate
        '
        Me.dtpShowDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpShowDate.Location = New System.Drawing.Point(648, 370)
        Me.dtpShowDate.Name = "dtpShowDate"
        Me.dtpShowDate.Size = New System.Drawing.Size(150, 24)
        Me.dtpShowDate.TabIndex = 82
        '
        'dtpInvoiceDIsp
        '
        Me.dtpInvoiceDIsp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpInvoiceDIsp.Location = New System.Drawing.Point(808, 370)
        Me.dtpInvoiceDIsp.Name = "dtpInvoiceDIsp"
        Me.dtpInvoiceDIsp.Size = New System.Drawing.Size(150, 24)
        Me.dtpInvoiceDIsp.TabIndex = 83
        '
        'dtpInvoicesMetDisp
        '
        Me.dtpInvoicesMetDisp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpInvoicesMetDisp.Location = New System.Drawing.Point(8, 398)
        Me.dtpInvoicesMetDisp.Name = "dtpInvoicesMetDisp"
        Me.dtpInvoicesMetDisp.Size = New System.Drawing.Size(150, 24)
        Me.dtpInvoicesMetDisp.TabIndex = 84
        '
        'PaidCheckBox
        '
        Me.PaidCheckBox.AutoSize = True
        Me.PaidCheckBox.Location = New System.Drawing.Point(168, 398)
        Me.PaidCheckBox.Name = "PaidCheckBox"
        Me.PaidCheckBox.TabIndex = 85
        Me.PaidCheckBox.Text = "Paid"
        Me.PaidCheckBox.UseVisualStyleBackColor = True
        '
        'chkOption1
        '
        Me.chkOption1.AutoSize = True
        Me.chkOption1.Location = New System.Drawing.Point(328, 398)
        Me.chkOption1.Name = "chkOption1"
        Me.chkOption1.TabIndex = 86
        Me.chkOption1.Text = "Option 1"
        Me.chkOption1.UseVisualStyleBackColor = True
        '
        'chkOption2
        '
        Me.chkOption2.AutoSize = True
        Me.chkOption2.Location = New System.Drawing.Point(488, 398)
        Me.chkOption2.Name = "chkOption2"
        Me.chkOption2.TabIndex = 87
        Me.chkOption2.Text = "Option 2"
        Me.chkOption2.UseVisualStyleBackColor = True
        '
        'chkOption3
        '
        Me.chkOption3.AutoSize = True
        Me.chkOption3.Location = New System.Drawing.Point(648, 398)
        Me.chkOption3.Name = "chkOption3"
        Me.chkOption3.TabIndex = 88
        Me.chkOption3.Text = "Option 3"
        Me.chkOption3.UseVisualStyleBackColor = True
        '
        'chkOption4
        '
        Me.chkOption4.AutoSize = True
        Me.chkOption4.Location = New System.Drawing.Point(808, 398)
        Me.chkOption4.Name = "chkOption4"
        Me.chkOption4.TabIndex = 89
        Me.chkOption4.Text = "Option 4"
        Me.chkOption4.UseVisualStyleBackColor = True
        '
        'chkOption5
        '
        Me.chkOption5.AutoSize = True
        Me.chkOption5.Location = New System.Drawing.Point(8, 426)
        Me.chkOption5.Name = "chkOption5"
        Me.chkOption5.TabIndex = 90
        Me.chkOption5.Text = "Option 5"
        Me.chkOption5.UseVisualStyleBackColor = True
        '
        'chkOption6
        '
        Me.chkOption6.AutoSize = True
        Me.chkOption6.Location = New System.Drawing.Point(168, 426)
        Me.chkOption6.Name = "chkOption6"
        Me.chkOption6.TabIndex = 91
        Me.chkOption6.Text = "Option 6"
        Me.chkOption6.UseVisualStyleBackColor = True
        '
        'chkOption7
        '
        Me.chkOption7.AutoSize = True
        Me.chkOption7.Location = New System.Drawing.Point(328, 426)
        Me.chkOption7.Name = "chkOption7"
        Me.chkOption7.TabIndex = 92
        Me.chkOption7.Text = "Option 7"
        Me.chkOption7.UseVisualStyleBackColor = True
        '
        'cboxBox
        '
        Me.cboxBox.AutoSize = True
        Me.cboxBox.Location = New System.Drawing.Point(488, 426)
        Me.cboxBox.Name = "cboxBox"
        Me.cboxBox.TabIndex = 93
        Me.cboxBox.Text = "Group"
        Me.cboxBox.UseVisualStyleBackColor = True
        '
        'ckFodecComput
        '
        Me.ckFodecComput.AutoSize = True
        Me.ckFodecComput.Location = New System.Drawing.Point(648, 426)
        Me.ckFodecComput.Name = "ckFodecComput"
        Me.ckFodecComput.TabIndex = 94
        Me.ckFodecComput.Text = "Number"
        Me.ckFodecComput.UseVisualStyleBackColor = True
        '
        'chkUpdateParty
        '
        Me.chkUpdateParty.AutoSize = True
        Me.chkUpdateParty.Location = New System.Drawing.Point(808, 426)
        Me.chkUpdateParty.Name = "chkUpdateParty"
        Me.chkUpdateParty.TabIndex = 95
        Me.chkUpdateParty.Text = "Update party"
        Me.chkUpdateParty.UseVisualStyleBackColor = True
        '
        'chkBuyPrice
        '
        Me.chkBuyPrice.AutoSize = True
        Me.chkBuyPrice.Location = New System.Drawing.Point(8, 454)
        Me.chkBuyPrice.Name = "chkBuyPrice"
        Me.chkBuyPrice.TabIndex = 96
        Me.chkBuyPrice.Text = "Buying price"
        Me.chkBuyPrice.UseVisualStyleBackColor = True
        '
        'chkSellPrice
        '
        Me.chkSellPrice.AutoSize = True
        Me.chkSellPrice.Location = New System.Drawing.Point(168, 454)
        Me.chkSellPrice.Name = "chkSellPrice"
        Me.chkSellPrice.TabIndex = 97
        Me.chkSellPrice.Text = "Selling price"
        Me.chkSellPrice.UseVisualStyleBackColor = True
        '
        'chkdiscount
        '
        Me.chkdiscount.AutoSize = True
        Me.chkdiscount.Location = New System.Drawing.Point(328, 454)
        Me.chkdiscount.Name = "chkdiscount"
        Me.chkdiscount.TabIndex = 98
        Me.chkdiscount.Text = "Discount"
        Me.chkdiscount.UseVisualStyleBackColor = True
        '
        'chkCurrency
        '
        Me.chkCurrency.AutoSize = True
        Me.chkCurrency.Location = New System.Drawing.Point(488, 454)
        Me.chkCurrency.Name = "chkCurrency"
        Me.chkCurrency.TabIndex = 99
        Me.chkCurrency.Text = "Currency"
        Me.chkCurrency.UseVisualStyleBackColor = True
        '
        'ChkCloseSale
        '
        Me.ChkCloseSale.AutoSize = True
        Me.ChkCloseSale.Location = New System.Drawing.Point(648, 454)
        Me.ChkCloseSale.Name = "ChkCloseSale"
        Me.ChkCloseSale.TabIndex = 100
        Me.ChkCloseSale.Text = "Closed sale"
        Me.ChkCloseSale.UseVisualStyleBackColor = True
        '
        'ShowLogoCheck
        '
        Me.ShowLogoCheck.AutoSize = True
        Me.ShowLogoCheck.Location = New System.Drawing.Point(808, 454)
        Me.ShowLogoCheck.Name = "ShowLogoCheck"
        Me.ShowLogoCheck.TabIndex = 101
        Me.ShowLogoCheck.Text = "Logo"
        Me.ShowLogoCheck.UseVisualStyleBackColor = True
        '
        'DateInvBillCheck
        '
        Me.DateInvBillCheck.AutoSize = True
        Me.DateInvBillCheck.Location = New System.Drawing.Point(8, 482)
        Me.DateInvBillCheck.Name = "DateInvBillCheck"
        Me.DateInvBillCheck.TabIndex = 102
        Me.DateInvBillCheck.Text = "Bill date"
        Me.DateInvBillCheck.UseVisualStyleBackColor = True
        '
        'DateInvBillDueCheck
        '
        Me.DateInvBillDueCheck.AutoSize = True
        Me.DateInvBillDueCheck.Location = New System.Drawing.Point(168, 482)
        Me.DateInvBillDueCheck.Name = "DateInvBillDueCheck"
        Me.DateInvBillDueCheck.TabIndex = 103
        Me.DateInvBillDueCheck.Text = "Due date"
        Me.DateInvBillDueCheck.UseVisualStyleBackColor = True
        '
        'radioPercent
        '
        Me.radioPercent.AutoSize = True
        Me.radioPercent.Location = New System.Drawing.Point(328, 482)
        Me.radioPercent.Name = "radioPercent"
        Me.radioPercent.TabIndex = 104
        Me.radioPercent.Text = "Percent"
        Me.radioPercent.UseVisualStyleBackColor = True
        '
        'radioValue
        '
        Me.radioValue.AutoSize = True
        Me.radioValue.Location = New System.Drawing.Point(488, 482)
        Me.radioValue.Name = "radioValue"
        Me.radioValue.TabIndex = 105
        Me.radioValue.Text = "Value"
        Me.radioValue.UseVisualStyleBackColor = True
        '
        'rdSlice
        '
        Me.rdSlice.AutoSize = True
        Me.rdSlice.Location = New System.Drawing.Point(648, 482)
        Me.rdSlice.Name = "rdSlice"
        Me.rdSlice.TabIndex = 106
        Me.rdSlice.Text = "Slice"
        Me.rdSlice.UseVisualStyleBackColor = True
        '
        'FooterPanel
        '
        Me.FooterPanel.Controls.Add(Me.SaveButton)
        Me.FooterPanel.Controls.Add(Me.PrintButton)
        Me.FooterPanel.Controls.Add(Me.CancelButton)
        Me.FooterPanel.Controls.Add(Me.CloseButton)
        Me.FooterPanel.Controls.Add(Me.BtnDelete)
        Me.FooterPanel.Controls.Add(Me.MoveUpButton)
        Me.FooterPanel.Controls.Add(Me.MoveDownButton)
        Me.FooterPanel.Controls.Add(Me.EmployeeButton)
        Me.FooterPanel.Controls.Add(Me.btnInsertNewItem)
        Me.FooterPanel.Controls.Add(Me.btnSaveItem)
        Me.FooterPanel.Controls.Add(Me.btnDeleteItem)
        Me.FooterPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FooterPanel.Location = New System.Drawing.Point(0, 791)
        Me.FooterPanel.Name = "FooterPanel"
        Me.FooterPanel.Size = New System.Drawing.Size(1000, 40)
        Me.FooterPanel.TabIndex = 2
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(8, 6)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(84, 28)
        Me.SaveButton.TabIndex = 0
        Me.SaveButton.Text = "Preview"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'PrintButton
        '
        Me.PrintButton.Location = New System.Drawing.Point(96, 6)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(84, 28)
        Me.PrintButton.TabIndex = 1
        Me.PrintButton.Text = "Rebuild"
        Me.PrintButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(184, 6)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(84, 28)
        Me.CancelButton.TabIndex = 2
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(272, 6)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(84, 28)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Location = New System.Drawing.Point(360, 6)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(84, 28)
        Me.BtnDelete.TabIndex = 4
        Me.BtnDelete.Text = "Delete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'MoveUpButton
        '
        Me.MoveUpButton.Location = New System.Drawing.Point(448, 6)
        Me.MoveUpButton.Name = "MoveUpButton"
        Me.MoveUpButton.Size = New System.Drawing.Size(84, 28)
        Me.MoveUpButton.TabIndex = 5
        Me.MoveUpButton.Text = "Up"
        Me.MoveUpButton.UseVisualStyleBackColor = True
        '
        'MoveDownButton
        '
        Me.MoveDownButton.Location = New System.Drawing.Point(536, 6)
        Me.MoveDownButton.Name = "MoveDownButton"
        Me.MoveDownButton.Size = New System.Drawing.Size(84, 28)
        Me.MoveDownButton.TabIndex = 6
        Me.MoveDownButton.Text = "Down"
        Me.MoveDownButton.UseVisualStyleBackColor = True
        '
        'EmployeeButton
        '
        Me.EmployeeButton.Location = New System.Drawing.Point(624, 6)
        Me.EmployeeButton.Name = "EmployeeButton"
        Me.EmployeeButton.Size = New System.Drawing.Size(84, 28)
        Me.EmployeeButton.TabIndex = 7
        Me.EmployeeButton.Text = "Employee"
        Me.EmployeeButton.UseVisualStyleBackColor = True
        '
        'btnInsertNewItem
        '
        Me.btnInsertNewItem.Location = New System.Drawing.Point(712, 6)
        Me.btnInsertNewItem.Name = "btnInsertNewItem"
        Me.btnInsertNewItem.Size = New System.Drawing.Size(84, 28)
        Me.btnInsertNewItem.TabIndex = 8
        Me.btnInsertNewItem.Text = "New item"
        Me.btnInsertNewItem.UseVisualStyleBackColor = True
        '
        'btnSaveItem
        '
        Me.btnSaveItem.Location = New System.Drawing.Point(800, 6)
        Me.btnSaveItem.Name = "btnSaveItem"
        Me.btnSaveItem.Size = New System.Drawing.Size(84, 28)
        Me.btnSaveItem.TabIndex = 9
        Me.btnSaveItem.Text = "Save item"
        Me.btnSaveItem.UseVisualStyleBackColor = True
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.Location = New System.Drawing.Point(888, 6)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(84, 28)
        Me.btnDeleteItem.TabIndex = 10
        Me.btnDeleteItem.Text = "Delete item"
        Me.btnDeleteItem.UseVisualStyleBackColor = True
        '
        'ItemsGrid
        '
        Me.ItemsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ItemsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsGrid.Name = "ItemsGrid"
        Me.ItemsGrid.TabIndex = 1
        '
        'BillDatePicker
        '
        Me.BillDatePicker.Name = "BillDatePicker"
        Me.BillDatePicker.Visible = False
        '
        'frmInvBillDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 860)
        Me.Controls.Add(Me.MainTabControl)
        Me.KeyPreview = True
        Me.Name = "frmInvBillDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invoice bill"
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.GeneralTabPanel.ResumeLayout(False)
        Me.DetailsTabPanel.ResumeLayout(False)
        Me.DetailPanel.ResumeLayout(False)
        Me.DetailPanel.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtBillNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtParty As System.Windows.Forms.TextBox
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtAgent As System.Windows.Forms.TextBox
    Friend WithEvents txtRefBillNo As System.Windows.Forms.TextBox
    Friend WithEvents txtDueDays As System.Windows.Forms.TextBox
    Friend WithEvents txtDays As System.Windows.Forms.TextBox
    Friend WithEvents txtBillNoDay As System.Windows.Forms.TextBox
    Friend WithEvents txtReference As System.Windows.Forms.TextBox
    Friend WithEvents txtNarration As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerName2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBobCode As System.Windows.Forms.TextBox
    Friend WithEvents txtItemCode As System.Windows.Forms.TextBox
    Friend WithEvents textBoxItmNumber As System.Windows.Forms.TextBox
    Friend WithEvents textBoxBillInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtNum As System.Windows.Forms.TextBox
    Friend WithEvents txtFodec As System.Windows.Forms.TextBox
    Friend WithEvents txtCopies As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalBill As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalVat As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalWith As System.Windows.Forms.TextBox
    Friend WithEvents txtShowNo As System.Windows.Forms.TextBox
    Friend WithEvents txtEventName As System.Windows.Forms.TextBox
    Friend WithEvents txtInstName As System.Windows.Forms.TextBox
    Friend WithEvents txtInstObj As System.Windows.Forms.TextBox
    Friend WithEvents txtInstAddr1 As System.Windows.Forms.TextBox
    Friend WithEvents txtInstRec As System.Windows.Forms.TextBox
    Friend WithEvents txtInstRecTel As System.Windows.Forms.TextBox
    Friend WithEvents txtInvoiceDocNo As System.Windows.Forms.TextBox
    Friend WithEvents txtInvTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtInvTotalBeforDisc As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalDiscValue As System.Windows.Forms.TextBox
    Friend WithEvents txtInvTotalAftertDisc As System.Windows.Forms.TextBox
    Friend WithEvents txtInvTotalTax As System.Windows.Forms.TextBox
    Friend WithEvents txtInvBuyPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtInvMarketingPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtBuyCurr As System.Windows.Forms.TextBox
    Friend WithEvents txtBuyForCurr As System.Windows.Forms.TextBox
    Friend WithEvents txtSellCurr As System.Windows.Forms.TextBox
    Friend WithEvents txtSellforCurr As System.Windows.Forms.TextBox
    Friend WithEvents txtInvCurrancy As System.Windows.Forms.TextBox
    Friend WithEvents txtcurrancyrate As System.Windows.Forms.TextBox
    Friend WithEvents txtCntcurrencyRate As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrencysym As System.Windows.Forms.TextBox
    Friend WithEvents txtPercentValue As System.Windows.Forms.TextBox
    Friend WithEvents txtORDERDISCOUNTVALUE As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderSliceQTY As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderQTYValue As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderCashSum As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderCashDisc As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderCashTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderCashTotalWithTax As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderCashTax As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderCurrancy As System.Windows.Forms.TextBox
    Friend WithEvents cusOrderAvgWeight As ValueTextBox
    Friend WithEvents ddlInwardOutward As System.Windows.Forms.ComboBox
    Friend WithEvents ddlRefBillType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPartyName2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBillType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPrintType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStation As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBillDetCus As System.Windows.Forms.ComboBox
    Friend WithEvents cboFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents dtpRefBillDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpPaymentDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpShowDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpInvoiceDIsp As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpInvoicesMetDisp As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkOption1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption7 As System.Windows.Forms.CheckBox
    Friend WithEvents cboxBox As System.Windows.Forms.CheckBox
    Friend WithEvents ckFodecComput As System.Windows.Forms.CheckBox
    Friend WithEvents chkUpdateParty As System.Windows.Forms.CheckBox
    Friend WithEvents chkBuyPrice As System.Windows.Forms.CheckBox
    Friend WithEvents chkSellPrice As System.Windows.Forms.CheckBox
    Friend WithEvents chkdiscount As System.Windows.Forms.CheckBox
    Friend WithEvents chkCurrency As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCloseSale As System.Windows.Forms.CheckBox
    Friend WithEvents radioPercent As System.Windows.Forms.RadioButton
    Friend WithEvents radioValue As System.Windows.Forms.RadioButton
    Friend WithEvents rdSlice As System.Windows.Forms.RadioButton
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents btnInsertNewItem As System.Windows.Forms.Button
    Friend WithEvents btnSaveItem As System.Windows.Forms.Button
    Friend WithEvents btnDeleteItem As System.Windows.Forms.Button
    Friend WithEvents dtpBillDate As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' A text box that tells whether it holds a value: IsNull when nothing is typed, IsNullOrEmpty
    ''' when it holds nothing but blanks.
    ''' </summary>
    Friend Class ValueTextBox
        Inherits System.Windows.Forms.TextBox

        Friend ReadOnly Property IsNull As Boolean
            Get
                Return Me.TextLength = 0
            End Get
        End Property

        Friend ReadOnly Property IsNullOrEmpty As Boolean
            Get
                Return Me.Text.Trim().Length = 0
            End Get
        End Property
    End Class


    Friend WithEvents MainTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents GeneralTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents GeneralTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents DetailsTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents DetailsTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents ItemGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CodeLabel2 As System.Windows.Forms.Label
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateLabel2 As System.Windows.Forms.Label
    Friend WithEvents NumberLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents AmountTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TotalTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents QuantityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents BillDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents PaidCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TaxCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents RemarksTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QuantityLabel2 As System.Windows.Forms.Label
    Friend WithEvents SummaryGroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RemarksLabel As System.Windows.Forms.Label
    Friend WithEvents ItemsGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents DescriptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
End Class
