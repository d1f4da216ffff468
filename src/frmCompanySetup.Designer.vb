Partial Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents CompanyTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents CompanyTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SetupGroup As System.Windows.Forms.GroupBox
    Friend WithEvents NextButton2 As System.Windows.Forms.Button
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents LogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressLabel2 As System.Windows.Forms.Label
    Friend WithEvents AddressTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PhoneLabel2 As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents FaxLabel3 As System.Windows.Forms.Label
    Friend WithEvents PhoneTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents FaxTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel2 As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxIdLabel As System.Windows.Forms.Label
    Friend WithEvents StateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TaxIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CityLabel As System.Windows.Forms.Label
    Friend WithEvents StateLabel As System.Windows.Forms.Label
    Friend WithEvents ZipLabel As System.Windows.Forms.Label
    Friend WithEvents CountryLabel3 As System.Windows.Forms.Label
    Friend WithEvents ZipTextBox As System.Windows.Forms.TextBox

    ' Controls that the code names and no other piece declares.
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents cboCollectionDefaultMemoHead As System.Windows.Forms.ComboBox
    Friend WithEvents cboDefaultMessageList As System.Windows.Forms.ComboBox
    Friend WithEvents cboList1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboList2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboList3 As System.Windows.Forms.ComboBox
    Friend WithEvents chkCNINCashinvoiceDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkCNINCashinvoiceDateTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkCNINDateFiscalYear As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollectionUseMoveOnDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollectionUsePOSScreenType1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollectionUseSKUSaleReportPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkDLDYDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkDLDYDateFiscalYear As System.Windows.Forms.CheckBox
    Friend WithEvents chkDLDYDateTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkDetail1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDetail2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDetail3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDetail4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNFSDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkNFSDateFiscalYear As System.Windows.Forms.CheckBox
    Friend WithEvents chkNFSDateTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkNISDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkNISDateFiscalYear As System.Windows.Forms.CheckBox
    Friend WithEvents chkNISDateTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintMessageBeforeInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowMessageAtInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCNINDateSuffix As System.Windows.Forms.ComboBox
    Friend WithEvents cmbClearHold As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDLDYDateSuffix As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDateFormat As System.Windows.Forms.ComboBox
    Friend WithEvents cmbExpensesYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex10 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex11 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex12 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex13 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex14 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex15 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIndex9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIsRestaurant As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNFSDateSuffix As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNISDateSuffix As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPayroll_Year As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPayroll_YearPaySetups As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSaveAsInvoice As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSaveInCash As System.Windows.Forms.ComboBox
    Friend WithEvents cmbShowPrint As System.Windows.Forms.ComboBox
    Friend WithEvents cmbShowPrintAll As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVatApplicable As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVatShow As System.Windows.Forms.ComboBox
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents lblCNINDate As System.Windows.Forms.Label
    Friend WithEvents lblCNINDateSep As System.Windows.Forms.Label
    Friend WithEvents lblCheckBoxSettings As System.Windows.Forms.Label
    Friend WithEvents lblDLDYDate As System.Windows.Forms.Label
    Friend WithEvents lblDLDYDateSep As System.Windows.Forms.Label
    Friend WithEvents lblDefaultMessage As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblNFSDate As System.Windows.Forms.Label
    Friend WithEvents lblNFSDateSep As System.Windows.Forms.Label
    Friend WithEvents lblNISDate As System.Windows.Forms.Label
    Friend WithEvents lblNISDateSep As System.Windows.Forms.Label
    Friend WithEvents newComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents numValue1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numValue2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numValue3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picPrimaryLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picSecondaryLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picSignature As System.Windows.Forms.PictureBox
    Friend WithEvents txtCollectionSettings As System.Windows.Forms.TextBox
    Friend WithEvents txtDefaultMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail4 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue1 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue10 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue11 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue12 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue13 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue14 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue15 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue16 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue17 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue18 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue19 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue2 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue20 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue21 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue22 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue23 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue24 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue25 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue26 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue27 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue28 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue29 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue3 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue30 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue31 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue32 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue33 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue34 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue4 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue5 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue6 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue7 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue8 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue9 As System.Windows.Forms.TextBox
    Friend WithEvents SetupFlowPanel As System.Windows.Forms.FlowLayoutPanel

    ''' <summary>
    ''' The data helpers are made before InitializeComponent, so the Load handler finds them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _dataBase = New clsDataBase()
        _comboBoxData = New clsComboBoxData()
        InitializeComponent()
    End Sub

    'The controls that the code uses, one after another in a scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SetupFlowPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.cboCollectionDefaultMemoHead = New System.Windows.Forms.ComboBox()
        Me.cboDefaultMessageList = New System.Windows.Forms.ComboBox()
        Me.cboField02 = New System.Windows.Forms.ComboBox()
        Me.cboField03 = New System.Windows.Forms.ComboBox()
        Me.cboField04 = New System.Windows.Forms.ComboBox()
        Me.cboField05 = New System.Windows.Forms.ComboBox()
        Me.cboField06 = New System.Windows.Forms.ComboBox()
        Me.cboList1 = New System.Windows.Forms.ComboBox()
        Me.cboList2 = New System.Windows.Forms.ComboBox()
        Me.cboList3 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.chkCNINCashinvoiceDate = New System.Windows.Forms.CheckBox()
        Me.chkCNINCashinvoiceDateTime = New System.Windows.Forms.CheckBox()
        Me.chkCNINDateFiscalYear = New System.Windows.Forms.CheckBox()
        Me.chkCollectionUseMoveOnDate = New System.Windows.Forms.CheckBox()
        Me.chkCollectionUsePOSScreenType1 = New System.Windows.Forms.CheckBox()
        Me.chkCollectionUseSKUSaleReportPrint = New System.Windows.Forms.CheckBox()
        Me.chkDetail1 = New System.Windows.Forms.CheckBox()
        Me.chkDetail2 = New System.Windows.Forms.CheckBox()
        Me.chkDetail3 = New System.Windows.Forms.CheckBox()
        Me.chkDetail4 = New System.Windows.Forms.CheckBox()
        Me.chkDLDYDate = New System.Windows.Forms.CheckBox()
        Me.chkDLDYDateFiscalYear = New System.Windows.Forms.CheckBox()
        Me.chkDLDYDateTime = New System.Windows.Forms.CheckBox()
        Me.chkNFSDate = New System.Windows.Forms.CheckBox()
        Me.chkNFSDateFiscalYear = New System.Windows.Forms.CheckBox()
        Me.chkNFSDateTime = New System.Windows.Forms.CheckBox()
        Me.chkNISDate = New System.Windows.Forms.CheckBox()
        Me.chkNISDateFiscalYear = New System.Windows.Forms.CheckBox()
        Me.chkNISDateTime = New System.Windows.Forms.CheckBox()
        Me.chkOption1 = New System.Windows.Forms.CheckBox()
        Me.chkOption2 = New System.Windows.Forms.CheckBox()
        Me.chkOption3 = New System.Windows.Forms.CheckBox()
        Me.chkOption4 = New System.Windows.Forms.CheckBox()
        Me.chkOption5 = New System.Windows.Forms.CheckBox()
        Me.chkOption6 = New System.Windows.Forms.CheckBox()
        Me.chkOption7 = New System.Windows.Forms.CheckBox()
        Me.chkOption8 = New System.Windows.Forms.CheckBox()
        Me.chkOption9 = New System.Windows.Forms.CheckBox()
        Me.chkPrintMessageBeforeInvoice = New System.Windows.Forms.CheckBox()
        Me.chkShowMessageAtInvoice = New System.Windows.Forms.CheckBox()
        Me.cmbClearHold = New System.Windows.Forms.ComboBox()
        Me.cmbCNINDateSuffix = New System.Windows.Forms.ComboBox()
        Me.cmbDateFormat = New System.Windows.Forms.ComboBox()
        Me.cmbDLDYDateSuffix = New System.Windows.Forms.ComboBox()
        Me.cmbExpensesYear = New System.Windows.Forms.ComboBox()
        Me.cmbIndex1 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex10 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex11 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex12 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex13 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex14 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex15 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex2 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex3 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex4 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex5 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex6 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex7 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex8 = New System.Windows.Forms.ComboBox()
        Me.cmbIndex9 = New System.Windows.Forms.ComboBox()
        Me.cmbIsRestaurant = New System.Windows.Forms.ComboBox()
        Me.cmbNFSDateSuffix = New System.Windows.Forms.ComboBox()
        Me.cmbNISDateSuffix = New System.Windows.Forms.ComboBox()
        Me.cmbPayroll_Year = New System.Windows.Forms.ComboBox()
        Me.cmbPayroll_YearPaySetups = New System.Windows.Forms.ComboBox()
        Me.cmbSaveAsInvoice = New System.Windows.Forms.ComboBox()
        Me.cmbSaveInCash = New System.Windows.Forms.ComboBox()
        Me.cmbShowPrint = New System.Windows.Forms.ComboBox()
        Me.cmbShowPrintAll = New System.Windows.Forms.ComboBox()
        Me.cmbVatApplicable = New System.Windows.Forms.ComboBox()
        Me.cmbVatShow = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.lblCheckBoxSettings = New System.Windows.Forms.Label()
        Me.lblCNINDate = New System.Windows.Forms.Label()
        Me.lblCNINDateSep = New System.Windows.Forms.Label()
        Me.lblDefaultMessage = New System.Windows.Forms.Label()
        Me.lblDLDYDate = New System.Windows.Forms.Label()
        Me.lblDLDYDateSep = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.lblNFSDate = New System.Windows.Forms.Label()
        Me.lblNFSDateSep = New System.Windows.Forms.Label()
        Me.lblNISDate = New System.Windows.Forms.Label()
        Me.lblNISDateSep = New System.Windows.Forms.Label()
        Me.newComboBox = New System.Windows.Forms.ComboBox()
        Me.numValue1 = New System.Windows.Forms.NumericUpDown()
        Me.numValue2 = New System.Windows.Forms.NumericUpDown()
        Me.numValue3 = New System.Windows.Forms.NumericUpDown()
        Me.picImage01 = New System.Windows.Forms.PictureBox()
        Me.picImage02 = New System.Windows.Forms.PictureBox()
        Me.picImage03 = New System.Windows.Forms.PictureBox()
        Me.picImage04 = New System.Windows.Forms.PictureBox()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.picPrimaryLogo = New System.Windows.Forms.PictureBox()
        Me.picSecondaryLogo = New System.Windows.Forms.PictureBox()
        Me.picSignature = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.supplierPrefixBox = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.txtCollectionSettings = New System.Windows.Forms.TextBox()
        Me.txtDefaultMessage = New System.Windows.Forms.TextBox()
        Me.txtDetail1 = New System.Windows.Forms.TextBox()
        Me.txtDetail2 = New System.Windows.Forms.TextBox()
        Me.txtDetail3 = New System.Windows.Forms.TextBox()
        Me.txtDetail4 = New System.Windows.Forms.TextBox()
        Me.txtValue1 = New System.Windows.Forms.TextBox()
        Me.txtValue10 = New System.Windows.Forms.TextBox()
        Me.txtValue11 = New System.Windows.Forms.TextBox()
        Me.txtValue12 = New System.Windows.Forms.TextBox()
        Me.txtValue13 = New System.Windows.Forms.TextBox()
        Me.txtValue14 = New System.Windows.Forms.TextBox()
        Me.txtValue15 = New System.Windows.Forms.TextBox()
        Me.txtValue16 = New System.Windows.Forms.TextBox()
        Me.txtValue17 = New System.Windows.Forms.TextBox()
        Me.txtValue18 = New System.Windows.Forms.TextBox()
        Me.txtValue19 = New System.Windows.Forms.TextBox()
        Me.txtValue2 = New System.Windows.Forms.TextBox()
        Me.txtValue20 = New System.Windows.Forms.TextBox()
        Me.txtValue21 = New System.Windows.Forms.TextBox()
        Me.txtValue22 = New System.Windows.Forms.TextBox()
        Me.txtValue23 = New System.Windows.Forms.TextBox()
        Me.txtValue24 = New System.Windows.Forms.TextBox()
        Me.txtValue25 = New System.Windows.Forms.TextBox()
        Me.txtValue26 = New System.Windows.Forms.TextBox()
        Me.txtValue27 = New System.Windows.Forms.TextBox()
        Me.txtValue28 = New System.Windows.Forms.TextBox()
        Me.txtValue29 = New System.Windows.Forms.TextBox()
        Me.txtValue3 = New System.Windows.Forms.TextBox()
        Me.txtValue30 = New System.Windows.Forms.TextBox()
        Me.txtValue31 = New System.Windows.Forms.TextBox()
        Me.txtValue32 = New System.Windows.Forms.TextBox()
        Me.txtValue33 = New System.Windows.Forms.TextBox()
        Me.txtValue34 = New System.Windows.Forms.TextBox()
        Me.txtValue4 = New System.Windows.Forms.TextBox()
        Me.txtValue5 = New System.Windows.Forms.TextBox()
        Me.txtValue6 = New System.Windows.Forms.TextBox()
        Me.txtValue7 = New System.Windows.Forms.TextBox()
        Me.txtValue8 = New System.Windows.Forms.TextBox()
        Me.txtValue9 = New System.Windows.Forms.TextBox()
        ' One control per field: the names the load and the name check use are set to the boxes the save reads.
        Me.txtField01 = Me.txtValue1
        Me.txtField02 = Me.txtValue2
        Me.txtField03 = Me.txtValue3
        Me.txtField04 = Me.txtValue4
        Me.txtField05 = Me.txtValue5
        Me.txtField06 = Me.txtValue6
        Me.txtField07 = Me.txtValue7
        Me.txtField08 = Me.txtValue8
        Me.txtField09 = Me.txtValue9
        Me.txtField10 = Me.txtValue10
        Me.txtField11 = Me.txtValue11
        Me.txtField12 = Me.txtValue12
        Me.txtField13 = Me.txtValue13
        Me.txtField14 = Me.txtValue14
        Me.txtField15 = Me.txtValue15
        Me.txtField16 = Me.txtValue16
        Me.txtField17 = Me.txtValue17
        Me.txtField18 = Me.txtValue18
        Me.txtField19 = Me.txtValue19
        Me.txtField20 = Me.txtValue20
        Me.txtField21 = Me.txtValue21
        Me.txtField22 = Me.txtValue22
        Me.txtField23 = Me.txtValue23
        Me.txtField24 = Me.txtValue24
        Me.txtField25 = Me.txtValue25
        Me.txtField26 = Me.txtValue26
        Me.txtField27 = Me.txtValue27
        Me.txtField28 = Me.txtValue28
        Me.txtField29 = Me.txtValue29
        Me.txtField30 = Me.txtValue30
        Me.txtField31 = Me.txtValue31
        Me.txtField32 = Me.txtValue32
        Me.txtField33 = Me.txtValue33
        Me.txtField34 = Me.txtValue34
        Me.chkOption01 = Me.chkOption1
        Me.chkOption02 = Me.chkOption2
        Me.chkOption03 = Me.chkOption3
        Me.chkOption04 = Me.chkOption4
        Me.chkOption05 = Me.chkOption5
        Me.chkOption06 = Me.chkOption6
        Me.chkOption07 = Me.chkOption7
        Me.chkOption08 = Me.chkOption8
        Me.chkOption09 = Me.chkOption9
        Me.chkOption10 = New System.Windows.Forms.CheckBox()
        Me.chkOption11 = New System.Windows.Forms.CheckBox()
        Me.chkOption12 = New System.Windows.Forms.CheckBox()
        Me.chkOption13 = New System.Windows.Forms.CheckBox()
        Me.chkOption14 = New System.Windows.Forms.CheckBox()
        Me.chkOption15 = New System.Windows.Forms.CheckBox()
        Me.chkOption16 = New System.Windows.Forms.CheckBox()
        Me.chkOption17 = New System.Windows.Forms.CheckBox()
        Me.chkOption18 = New System.Windows.Forms.CheckBox()
        Me.chkOption19 = New System.Windows.Forms.CheckBox()
        Me.chkOption20 = New System.Windows.Forms.CheckBox()
        Me.chkOption21 = New System.Windows.Forms.CheckBox()
        Me.chkOption22 = New System.Windows.Forms.CheckBox()
        Me.chkOption23 = New System.Windows.Forms.CheckBox()
        Me.chkOption24 = New System.Windows.Forms.CheckBox()
        Me.chkOption25 = New System.Windows.Forms.CheckBox()
        Me.chkOption26 = New System.Windows.Forms.CheckBox()
        Me.chkOption27 = New System.Windows.Forms.CheckBox()
        Me.chkOption28 = New System.Windows.Forms.CheckBox()
        Me.chkOption29 = New System.Windows.Forms.CheckBox()
        Me.chkOption30 = New System.Windows.Forms.CheckBox()
        Me.chkOption31 = New System.Windows.Forms.CheckBox()
        Me.chkOption32 = New System.Windows.Forms.CheckBox()
        Me.chkOption33 = New System.Windows.Forms.CheckBox()
        Me.chkOption34 = New System.Windows.Forms.CheckBox()
        Me.chkOption35 = New System.Windows.Forms.CheckBox()
        ' The load and the save read the option boxes past the ninth under these same names.
        Me.SetupFlowPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkOption10, Me.chkOption11, Me.chkOption12, Me.chkOption13, Me.chkOption14, Me.chkOption15, Me.chkOption16, Me.chkOption17, Me.chkOption18, Me.chkOption19, Me.chkOption20, Me.chkOption21, Me.chkOption22, Me.chkOption23, Me.chkOption24, Me.chkOption25, Me.chkOption26, Me.chkOption27, Me.chkOption28, Me.chkOption29, Me.chkOption30, Me.chkOption31, Me.chkOption32, Me.chkOption33, Me.chkOption34, Me.chkOption35})
        Me.cboOption01 = Me.cmbIndex1
        Me.cboOption02 = Me.cmbIndex2
        Me.cboOption03 = Me.cmbIndex3
        Me.cboOption04 = Me.cmbIndex4
        Me.cboOption05 = Me.cmbIndex5
        Me.cboOption06 = Me.cmbIndex6
        Me.cboOption07 = Me.cmbIndex7
        Me.cboOption08 = Me.cmbIndex8
        Me.cboOption09 = Me.cmbIndex9
        Me.cboOption10 = Me.cmbIndex10
        Me.cboOption11 = Me.cmbIndex11
        Me.cboOption12 = Me.cmbIndex12
        Me.cboOption13 = Me.cmbIndex13
        Me.cboOption14 = Me.cmbIndex14
        Me.cboOption15 = Me.cmbIndex15
        Me.cboField01 = Me.cboList1
        Me.txtCompanyName = Me.txtValue1
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.btnDeleteImg = New System.Windows.Forms.Button()
        Me.btnProvince = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SetupFlowPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBrowse
        '
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.AutoSize = True
        Me.btnBrowse.Text = "Browse..."
        Me.SetupFlowPanel.Controls.Add(Me.btnBrowse)
        '
        'btnDeleteImg
        '
        Me.btnDeleteImg.Name = "btnDeleteImg"
        Me.btnDeleteImg.AutoSize = True
        Me.btnDeleteImg.Text = "Delete image"
        Me.SetupFlowPanel.Controls.Add(Me.btnDeleteImg)
        '
        'btnProvince
        '
        Me.btnProvince.Name = "btnProvince"
        Me.btnProvince.AutoSize = True
        Me.btnProvince.Text = "..."
        Me.SetupFlowPanel.Controls.Add(Me.btnProvince)
        '
        'btnClose
        '
        Me.btnClose.Name = "btnClose"
        Me.btnClose.AutoSize = True
        Me.btnClose.Text = "Close"
        Me.SetupFlowPanel.Controls.Add(Me.btnClose)
        '
        'btnSave
        '
        Me.btnSave.Name = "btnSave"
        Me.btnSave.AutoSize = True
        Me.btnSave.Text = "btnSave"
        Me.SetupFlowPanel.Controls.Add(Me.btnSave)
        '
        'cboCollectionDefaultMemoHead
        '
        Me.cboCollectionDefaultMemoHead.Name = "cboCollectionDefaultMemoHead"
        Me.cboCollectionDefaultMemoHead.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cboCollectionDefaultMemoHead)
        '
        'cboDefaultMessageList
        '
        Me.cboDefaultMessageList.Name = "cboDefaultMessageList"
        Me.cboDefaultMessageList.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cboDefaultMessageList)
        '
        'cboField02
        '
        Me.cboField02.Name = "cboField02"
        Me.cboField02.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cboField02)
        '
        'cboField03
        '
        Me.cboField03.Name = "cboField03"
        Me.cboField03.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cboField03)
        '
        'cboField04
        '
        Me.cboField04.Name = "cboField04"
        Me.cboField04.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cboField04)
        '
        'cboField05
        '
        Me.cboField05.Name = "cboField05"
        Me.cboField05.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cboField05)
        '
        'cboField06
        '
        Me.cboField06.Name = "cboField06"
        Me.cboField06.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cboField06)
        '
        'cboList1
        '
        Me.cboList1.Name = "cboList1"
        Me.cboList1.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cboList1)
        '
        'cboList2
        '
        Me.cboList2.Name = "cboList2"
        Me.cboList2.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cboList2)
        '
        'cboList3
        '
        Me.cboList3.Name = "cboList3"
        Me.cboList3.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cboList3)
        '
        'CheckBox1
        '
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Text = "CheckBox1"
        Me.SetupFlowPanel.Controls.Add(Me.CheckBox1)
        '
        'CheckBox2
        '
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Text = "CheckBox2"
        Me.SetupFlowPanel.Controls.Add(Me.CheckBox2)
        '
        'CheckBox3
        '
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Text = "CheckBox3"
        Me.SetupFlowPanel.Controls.Add(Me.CheckBox3)
        '
        'chkCNINCashinvoiceDate
        '
        Me.chkCNINCashinvoiceDate.Name = "chkCNINCashinvoiceDate"
        Me.chkCNINCashinvoiceDate.AutoSize = True
        Me.chkCNINCashinvoiceDate.Text = "chkCNINCashinvoiceDate"
        Me.SetupFlowPanel.Controls.Add(Me.chkCNINCashinvoiceDate)
        '
        'chkCNINCashinvoiceDateTime
        '
        Me.chkCNINCashinvoiceDateTime.Name = "chkCNINCashinvoiceDateTime"
        Me.chkCNINCashinvoiceDateTime.AutoSize = True
        Me.chkCNINCashinvoiceDateTime.Text = "chkCNINCashinvoiceDateTime"
        Me.SetupFlowPanel.Controls.Add(Me.chkCNINCashinvoiceDateTime)
        '
        'chkCNINDateFiscalYear
        '
        Me.chkCNINDateFiscalYear.Name = "chkCNINDateFiscalYear"
        Me.chkCNINDateFiscalYear.AutoSize = True
        Me.chkCNINDateFiscalYear.Text = "chkCNINDateFiscalYear"
        Me.SetupFlowPanel.Controls.Add(Me.chkCNINDateFiscalYear)
        '
        'chkCollectionUseMoveOnDate
        '
        Me.chkCollectionUseMoveOnDate.Name = "chkCollectionUseMoveOnDate"
        Me.chkCollectionUseMoveOnDate.AutoSize = True
        Me.chkCollectionUseMoveOnDate.Text = "chkCollectionUseMoveOnDate"
        Me.SetupFlowPanel.Controls.Add(Me.chkCollectionUseMoveOnDate)
        '
        'chkCollectionUsePOSScreenType1
        '
        Me.chkCollectionUsePOSScreenType1.Name = "chkCollectionUsePOSScreenType1"
        Me.chkCollectionUsePOSScreenType1.AutoSize = True
        Me.chkCollectionUsePOSScreenType1.Text = "chkCollectionUsePOSScreenType1"
        Me.SetupFlowPanel.Controls.Add(Me.chkCollectionUsePOSScreenType1)
        '
        'chkCollectionUseSKUSaleReportPrint
        '
        Me.chkCollectionUseSKUSaleReportPrint.Name = "chkCollectionUseSKUSaleReportPrint"
        Me.chkCollectionUseSKUSaleReportPrint.AutoSize = True
        Me.chkCollectionUseSKUSaleReportPrint.Text = "chkCollectionUseSKUSaleReportPrint"
        Me.SetupFlowPanel.Controls.Add(Me.chkCollectionUseSKUSaleReportPrint)
        '
        'chkDetail1
        '
        Me.chkDetail1.Name = "chkDetail1"
        Me.chkDetail1.AutoSize = True
        Me.chkDetail1.Text = "chkDetail1"
        Me.SetupFlowPanel.Controls.Add(Me.chkDetail1)
        '
        'chkDetail2
        '
        Me.chkDetail2.Name = "chkDetail2"
        Me.chkDetail2.AutoSize = True
        Me.chkDetail2.Text = "chkDetail2"
        Me.SetupFlowPanel.Controls.Add(Me.chkDetail2)
        '
        'chkDetail3
        '
        Me.chkDetail3.Name = "chkDetail3"
        Me.chkDetail3.AutoSize = True
        Me.chkDetail3.Text = "chkDetail3"
        Me.SetupFlowPanel.Controls.Add(Me.chkDetail3)
        '
        'chkDetail4
        '
        Me.chkDetail4.Name = "chkDetail4"
        Me.chkDetail4.AutoSize = True
        Me.chkDetail4.Text = "chkDetail4"
        Me.SetupFlowPanel.Controls.Add(Me.chkDetail4)
        '
        'chkDLDYDate
        '
        Me.chkDLDYDate.Name = "chkDLDYDate"
        Me.chkDLDYDate.AutoSize = True
        Me.chkDLDYDate.Text = "chkDLDYDate"
        Me.SetupFlowPanel.Controls.Add(Me.chkDLDYDate)
        '
        'chkDLDYDateFiscalYear
        '
        Me.chkDLDYDateFiscalYear.Name = "chkDLDYDateFiscalYear"
        Me.chkDLDYDateFiscalYear.AutoSize = True
        Me.chkDLDYDateFiscalYear.Text = "chkDLDYDateFiscalYear"
        Me.SetupFlowPanel.Controls.Add(Me.chkDLDYDateFiscalYear)
        '
        'chkDLDYDateTime
        '
        Me.chkDLDYDateTime.Name = "chkDLDYDateTime"
        Me.chkDLDYDateTime.AutoSize = True
        Me.chkDLDYDateTime.Text = "chkDLDYDateTime"
        Me.SetupFlowPanel.Controls.Add(Me.chkDLDYDateTime)
        '
        'chkNFSDate
        '
        Me.chkNFSDate.Name = "chkNFSDate"
        Me.chkNFSDate.AutoSize = True
        Me.chkNFSDate.Text = "chkNFSDate"
        Me.SetupFlowPanel.Controls.Add(Me.chkNFSDate)
        '
        'chkNFSDateFiscalYear
        '
        Me.chkNFSDateFiscalYear.Name = "chkNFSDateFiscalYear"
        Me.chkNFSDateFiscalYear.AutoSize = True
        Me.chkNFSDateFiscalYear.Text = "chkNFSDateFiscalYear"
        Me.SetupFlowPanel.Controls.Add(Me.chkNFSDateFiscalYear)
        '
        'chkNFSDateTime
        '
        Me.chkNFSDateTime.Name = "chkNFSDateTime"
        Me.chkNFSDateTime.AutoSize = True
        Me.chkNFSDateTime.Text = "chkNFSDateTime"
        Me.SetupFlowPanel.Controls.Add(Me.chkNFSDateTime)
        '
        'chkNISDate
        '
        Me.chkNISDate.Name = "chkNISDate"
        Me.chkNISDate.AutoSize = True
        Me.chkNISDate.Text = "chkNISDate"
        Me.SetupFlowPanel.Controls.Add(Me.chkNISDate)
        '
        'chkNISDateFiscalYear
        '
        Me.chkNISDateFiscalYear.Name = "chkNISDateFiscalYear"
        Me.chkNISDateFiscalYear.AutoSize = True
        Me.chkNISDateFiscalYear.Text = "chkNISDateFiscalYear"
        Me.SetupFlowPanel.Controls.Add(Me.chkNISDateFiscalYear)
        '
        'chkNISDateTime
        '
        Me.chkNISDateTime.Name = "chkNISDateTime"
        Me.chkNISDateTime.AutoSize = True
        Me.chkNISDateTime.Text = "chkNISDateTime"
        Me.SetupFlowPanel.Controls.Add(Me.chkNISDateTime)
        '
        'chkOption1
        '
        Me.chkOption1.Name = "chkOption1"
        Me.chkOption1.AutoSize = True
        Me.chkOption1.Text = "chkOption1"
        Me.SetupFlowPanel.Controls.Add(Me.chkOption1)
        '
        'chkOption2
        '
        Me.chkOption2.Name = "chkOption2"
        Me.chkOption2.AutoSize = True
        Me.chkOption2.Text = "chkOption2"
        Me.SetupFlowPanel.Controls.Add(Me.chkOption2)
        '
        'chkOption3
        '
        Me.chkOption3.Name = "chkOption3"
        Me.chkOption3.AutoSize = True
        Me.chkOption3.Text = "chkOption3"
        Me.SetupFlowPanel.Controls.Add(Me.chkOption3)
        '
        'chkOption4
        '
        Me.chkOption4.Name = "chkOption4"
        Me.chkOption4.AutoSize = True
        Me.chkOption4.Text = "chkOption4"
        Me.SetupFlowPanel.Controls.Add(Me.chkOption4)
        '
        'chkOption5
        '
        Me.chkOption5.Name = "chkOption5"
        Me.chkOption5.AutoSize = True
        Me.chkOption5.Text = "chkOption5"
        Me.SetupFlowPanel.Controls.Add(Me.chkOption5)
        '
        'chkOption6
        '
        Me.chkOption6.Name = "chkOption6"
        Me.chkOption6.AutoSize = True
        Me.chkOption6.Text = "chkOption6"
        Me.SetupFlowPanel.Controls.Add(Me.chkOption6)
        '
        'chkOption7
        '
        Me.chkOption7.Name = "chkOption7"
        Me.chkOption7.AutoSize = True
        Me.chkOption7.Text = "chkOption7"
        Me.SetupFlowPanel.Controls.Add(Me.chkOption7)
        '
        'chkOption8
        '
        Me.chkOption8.Name = "chkOption8"
        Me.chkOption8.AutoSize = True
        Me.chkOption8.Text = "chkOption8"
        Me.SetupFlowPanel.Controls.Add(Me.chkOption8)
        '
        'chkOption9
        '
        Me.chkOption9.Name = "chkOption9"
        Me.chkOption9.AutoSize = True
        Me.chkOption9.Text = "chkOption9"
        Me.SetupFlowPanel.Controls.Add(Me.chkOption9)
        '
        'chkPrintMessageBeforeInvoice
        '
        Me.chkPrintMessageBeforeInvoice.Name = "chkPrintMessageBeforeInvoice"
        Me.chkPrintMessageBeforeInvoice.AutoSize = True
        Me.chkPrintMessageBeforeInvoice.Text = "chkPrintMessageBeforeInvoice"
        Me.SetupFlowPanel.Controls.Add(Me.chkPrintMessageBeforeInvoice)
        '
        'chkShowMessageAtInvoice
        '
        Me.chkShowMessageAtInvoice.Name = "chkShowMessageAtInvoice"
        Me.chkShowMessageAtInvoice.AutoSize = True
        Me.chkShowMessageAtInvoice.Text = "chkShowMessageAtInvoice"
        Me.SetupFlowPanel.Controls.Add(Me.chkShowMessageAtInvoice)
        '
        'cmbClearHold
        '
        Me.cmbClearHold.Name = "cmbClearHold"
        Me.cmbClearHold.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbClearHold)
        '
        'cmbCNINDateSuffix
        '
        Me.cmbCNINDateSuffix.Name = "cmbCNINDateSuffix"
        Me.cmbCNINDateSuffix.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbCNINDateSuffix)
        '
        'cmbDateFormat
        '
        Me.cmbDateFormat.Name = "cmbDateFormat"
        Me.cmbDateFormat.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbDateFormat)
        '
        'cmbDLDYDateSuffix
        '
        Me.cmbDLDYDateSuffix.Name = "cmbDLDYDateSuffix"
        Me.cmbDLDYDateSuffix.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbDLDYDateSuffix)
        '
        'cmbExpensesYear
        '
        Me.cmbExpensesYear.Name = "cmbExpensesYear"
        Me.cmbExpensesYear.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbExpensesYear)
        '
        'cmbIndex1
        '
        Me.cmbIndex1.Name = "cmbIndex1"
        Me.cmbIndex1.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex1)
        '
        'cmbIndex10
        '
        Me.cmbIndex10.Name = "cmbIndex10"
        Me.cmbIndex10.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex10)
        '
        'cmbIndex11
        '
        Me.cmbIndex11.Name = "cmbIndex11"
        Me.cmbIndex11.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex11)
        '
        'cmbIndex12
        '
        Me.cmbIndex12.Name = "cmbIndex12"
        Me.cmbIndex12.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex12)
        '
        'cmbIndex13
        '
        Me.cmbIndex13.Name = "cmbIndex13"
        Me.cmbIndex13.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex13)
        '
        'cmbIndex14
        '
        Me.cmbIndex14.Name = "cmbIndex14"
        Me.cmbIndex14.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex14)
        '
        'cmbIndex15
        '
        Me.cmbIndex15.Name = "cmbIndex15"
        Me.cmbIndex15.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex15)
        '
        'cmbIndex2
        '
        Me.cmbIndex2.Name = "cmbIndex2"
        Me.cmbIndex2.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex2)
        '
        'cmbIndex3
        '
        Me.cmbIndex3.Name = "cmbIndex3"
        Me.cmbIndex3.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex3)
        '
        'cmbIndex4
        '
        Me.cmbIndex4.Name = "cmbIndex4"
        Me.cmbIndex4.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex4)
        '
        'cmbIndex5
        '
        Me.cmbIndex5.Name = "cmbIndex5"
        Me.cmbIndex5.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex5)
        '
        'cmbIndex6
        '
        Me.cmbIndex6.Name = "cmbIndex6"
        Me.cmbIndex6.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex6)
        '
        'cmbIndex7
        '
        Me.cmbIndex7.Name = "cmbIndex7"
        Me.cmbIndex7.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex7)
        '
        'cmbIndex8
        '
        Me.cmbIndex8.Name = "cmbIndex8"
        Me.cmbIndex8.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex8)
        '
        'cmbIndex9
        '
        Me.cmbIndex9.Name = "cmbIndex9"
        Me.cmbIndex9.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIndex9)
        '
        'cmbIsRestaurant
        '
        Me.cmbIsRestaurant.Name = "cmbIsRestaurant"
        Me.cmbIsRestaurant.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbIsRestaurant)
        '
        'cmbNFSDateSuffix
        '
        Me.cmbNFSDateSuffix.Name = "cmbNFSDateSuffix"
        Me.cmbNFSDateSuffix.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbNFSDateSuffix)
        '
        'cmbNISDateSuffix
        '
        Me.cmbNISDateSuffix.Name = "cmbNISDateSuffix"
        Me.cmbNISDateSuffix.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbNISDateSuffix)
        '
        'cmbPayroll_Year
        '
        Me.cmbPayroll_Year.Name = "cmbPayroll_Year"
        Me.cmbPayroll_Year.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbPayroll_Year)
        '
        'cmbPayroll_YearPaySetups
        '
        Me.cmbPayroll_YearPaySetups.Name = "cmbPayroll_YearPaySetups"
        Me.cmbPayroll_YearPaySetups.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbPayroll_YearPaySetups)
        '
        'cmbSaveAsInvoice
        '
        Me.cmbSaveAsInvoice.Name = "cmbSaveAsInvoice"
        Me.cmbSaveAsInvoice.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbSaveAsInvoice)
        '
        'cmbSaveInCash
        '
        Me.cmbSaveInCash.Name = "cmbSaveInCash"
        Me.cmbSaveInCash.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbSaveInCash)
        '
        'cmbShowPrint
        '
        Me.cmbShowPrint.Name = "cmbShowPrint"
        Me.cmbShowPrint.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbShowPrint)
        '
        'cmbShowPrintAll
        '
        Me.cmbShowPrintAll.Name = "cmbShowPrintAll"
        Me.cmbShowPrintAll.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbShowPrintAll)
        '
        'cmbVatApplicable
        '
        Me.cmbVatApplicable.Name = "cmbVatApplicable"
        Me.cmbVatApplicable.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbVatApplicable)
        '
        'cmbVatShow
        '
        Me.cmbVatShow.Name = "cmbVatShow"
        Me.cmbVatShow.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.cmbVatShow)
        '
        'ComboBox1
        '
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.ComboBox1)
        '
        'dgv
        '
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(400, 120)
        Me.SetupFlowPanel.Controls.Add(Me.dgv)
        '
        'lblCheckBoxSettings
        '
        Me.lblCheckBoxSettings.Name = "lblCheckBoxSettings"
        Me.lblCheckBoxSettings.AutoSize = True
        Me.lblCheckBoxSettings.Text = "lblCheckBoxSettings"
        Me.SetupFlowPanel.Controls.Add(Me.lblCheckBoxSettings)
        '
        'lblCNINDate
        '
        Me.lblCNINDate.Name = "lblCNINDate"
        Me.lblCNINDate.AutoSize = True
        Me.lblCNINDate.Text = "lblCNINDate"
        Me.SetupFlowPanel.Controls.Add(Me.lblCNINDate)
        '
        'lblCNINDateSep
        '
        Me.lblCNINDateSep.Name = "lblCNINDateSep"
        Me.lblCNINDateSep.AutoSize = True
        Me.lblCNINDateSep.Text = "lblCNINDateSep"
        Me.SetupFlowPanel.Controls.Add(Me.lblCNINDateSep)
        '
        'lblDefaultMessage
        '
        Me.lblDefaultMessage.Name = "lblDefaultMessage"
        Me.lblDefaultMessage.AutoSize = True
        Me.lblDefaultMessage.Text = "lblDefaultMessage"
        Me.SetupFlowPanel.Controls.Add(Me.lblDefaultMessage)
        '
        'lblDLDYDate
        '
        Me.lblDLDYDate.Name = "lblDLDYDate"
        Me.lblDLDYDate.AutoSize = True
        Me.lblDLDYDate.Text = "lblDLDYDate"
        Me.SetupFlowPanel.Controls.Add(Me.lblDLDYDate)
        '
        'lblDLDYDateSep
        '
        Me.lblDLDYDateSep.Name = "lblDLDYDateSep"
        Me.lblDLDYDateSep.AutoSize = True
        Me.lblDLDYDateSep.Text = "lblDLDYDateSep"
        Me.SetupFlowPanel.Controls.Add(Me.lblDLDYDateSep)
        '
        'lblInfo
        '
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Text = "lblInfo"
        Me.SetupFlowPanel.Controls.Add(Me.lblInfo)
        '
        'lblNFSDate
        '
        Me.lblNFSDate.Name = "lblNFSDate"
        Me.lblNFSDate.AutoSize = True
        Me.lblNFSDate.Text = "lblNFSDate"
        Me.SetupFlowPanel.Controls.Add(Me.lblNFSDate)
        '
        'lblNFSDateSep
        '
        Me.lblNFSDateSep.Name = "lblNFSDateSep"
        Me.lblNFSDateSep.AutoSize = True
        Me.lblNFSDateSep.Text = "lblNFSDateSep"
        Me.SetupFlowPanel.Controls.Add(Me.lblNFSDateSep)
        '
        'lblNISDate
        '
        Me.lblNISDate.Name = "lblNISDate"
        Me.lblNISDate.AutoSize = True
        Me.lblNISDate.Text = "lblNISDate"
        Me.SetupFlowPanel.Controls.Add(Me.lblNISDate)
        '
        'lblNISDateSep
        '
        Me.lblNISDateSep.Name = "lblNISDateSep"
        Me.lblNISDateSep.AutoSize = True
        Me.lblNISDateSep.Text = "lblNISDateSep"
        Me.SetupFlowPanel.Controls.Add(Me.lblNISDateSep)
        '
        'newComboBox
        '
        Me.newComboBox.Name = "newComboBox"
        Me.newComboBox.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.newComboBox)
        '
        'numValue1
        '
        Me.numValue1.Name = "numValue1"
        Me.numValue1.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.numValue1)
        '
        'numValue2
        '
        Me.numValue2.Name = "numValue2"
        Me.numValue2.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.numValue2)
        '
        'numValue3
        '
        Me.numValue3.Name = "numValue3"
        Me.numValue3.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.numValue3)
        '
        'picImage01
        '
        Me.picImage01.Name = "picImage01"
        Me.picImage01.Size = New System.Drawing.Size(120, 80)
        Me.picImage01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImage01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SetupFlowPanel.Controls.Add(Me.picImage01)
        '
        'picImage02
        '
        Me.picImage02.Name = "picImage02"
        Me.picImage02.Size = New System.Drawing.Size(120, 80)
        Me.picImage02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImage02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SetupFlowPanel.Controls.Add(Me.picImage02)
        '
        'picImage03
        '
        Me.picImage03.Name = "picImage03"
        Me.picImage03.Size = New System.Drawing.Size(120, 80)
        Me.picImage03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImage03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SetupFlowPanel.Controls.Add(Me.picImage03)
        '
        'picImage04
        '
        Me.picImage04.Name = "picImage04"
        Me.picImage04.Size = New System.Drawing.Size(120, 80)
        Me.picImage04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImage04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SetupFlowPanel.Controls.Add(Me.picImage04)
        '
        'picLogo
        '
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(120, 80)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SetupFlowPanel.Controls.Add(Me.picLogo)
        '
        'picPrimaryLogo
        '
        Me.picPrimaryLogo.Name = "picPrimaryLogo"
        Me.picPrimaryLogo.Size = New System.Drawing.Size(120, 80)
        Me.picPrimaryLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPrimaryLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SetupFlowPanel.Controls.Add(Me.picPrimaryLogo)
        '
        'picSecondaryLogo
        '
        Me.picSecondaryLogo.Name = "picSecondaryLogo"
        Me.picSecondaryLogo.Size = New System.Drawing.Size(120, 80)
        Me.picSecondaryLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picSecondaryLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SetupFlowPanel.Controls.Add(Me.picSecondaryLogo)
        '
        'picSignature
        '
        Me.picSignature.Name = "picSignature"
        Me.picSignature.Size = New System.Drawing.Size(120, 80)
        Me.picSignature.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picSignature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SetupFlowPanel.Controls.Add(Me.picSignature)
        '
        'PictureBox1
        '
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SetupFlowPanel.Controls.Add(Me.PictureBox1)
        '
        'PictureBox2
        '
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(120, 80)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SetupFlowPanel.Controls.Add(Me.PictureBox2)
        '
        'supplierPrefixBox
        '
        Me.supplierPrefixBox.Name = "supplierPrefixBox"
        Me.supplierPrefixBox.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.supplierPrefixBox)
        '
        'TextBox15
        '
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.TextBox15)
        '
        'TextBox9
        '
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.TextBox9)
        '
        'txtCollectionSettings
        '
        Me.txtCollectionSettings.Name = "txtCollectionSettings"
        Me.txtCollectionSettings.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtCollectionSettings)
        '
        'txtDefaultMessage
        '
        Me.txtDefaultMessage.Name = "txtDefaultMessage"
        Me.txtDefaultMessage.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtDefaultMessage)
        '
        'txtDetail1
        '
        Me.txtDetail1.Name = "txtDetail1"
        Me.txtDetail1.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtDetail1)
        '
        'txtDetail2
        '
        Me.txtDetail2.Name = "txtDetail2"
        Me.txtDetail2.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtDetail2)
        '
        'txtDetail3
        '
        Me.txtDetail3.Name = "txtDetail3"
        Me.txtDetail3.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtDetail3)
        '
        'txtDetail4
        '
        Me.txtDetail4.Name = "txtDetail4"
        Me.txtDetail4.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtDetail4)
        '
        'txtValue1
        '
        Me.txtValue1.Name = "txtValue1"
        Me.txtValue1.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue1)
        '
        'txtValue10
        '
        Me.txtValue10.Name = "txtValue10"
        Me.txtValue10.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue10)
        '
        'txtValue11
        '
        Me.txtValue11.Name = "txtValue11"
        Me.txtValue11.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue11)
        '
        'txtValue12
        '
        Me.txtValue12.Name = "txtValue12"
        Me.txtValue12.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue12)
        '
        'txtValue13
        '
        Me.txtValue13.Name = "txtValue13"
        Me.txtValue13.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue13)
        '
        'txtValue14
        '
        Me.txtValue14.Name = "txtValue14"
        Me.txtValue14.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue14)
        '
        'txtValue15
        '
        Me.txtValue15.Name = "txtValue15"
        Me.txtValue15.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue15)
        '
        'txtValue16
        '
        Me.txtValue16.Name = "txtValue16"
        Me.txtValue16.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue16)
        '
        'txtValue17
        '
        Me.txtValue17.Name = "txtValue17"
        Me.txtValue17.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue17)
        '
        'txtValue18
        '
        Me.txtValue18.Name = "txtValue18"
        Me.txtValue18.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue18)
        '
        'txtValue19
        '
        Me.txtValue19.Name = "txtValue19"
        Me.txtValue19.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue19)
        '
        'txtValue2
        '
        Me.txtValue2.Name = "txtValue2"
        Me.txtValue2.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue2)
        '
        'txtValue20
        '
        Me.txtValue20.Name = "txtValue20"
        Me.txtValue20.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue20)
        '
        'txtValue21
        '
        Me.txtValue21.Name = "txtValue21"
        Me.txtValue21.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue21)
        '
        'txtValue22
        '
        Me.txtValue22.Name = "txtValue22"
        Me.txtValue22.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue22)
        '
        'txtValue23
        '
        Me.txtValue23.Name = "txtValue23"
        Me.txtValue23.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue23)
        '
        'txtValue24
        '
        Me.txtValue24.Name = "txtValue24"
        Me.txtValue24.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue24)
        '
        'txtValue25
        '
        Me.txtValue25.Name = "txtValue25"
        Me.txtValue25.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue25)
        '
        'txtValue26
        '
        Me.txtValue26.Name = "txtValue26"
        Me.txtValue26.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue26)
        '
        'txtValue27
        '
        Me.txtValue27.Name = "txtValue27"
        Me.txtValue27.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue27)
        '
        'txtValue28
        '
        Me.txtValue28.Name = "txtValue28"
        Me.txtValue28.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue28)
        '
        'txtValue29
        '
        Me.txtValue29.Name = "txtValue29"
        Me.txtValue29.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue29)
        '
        'txtValue3
        '
        Me.txtValue3.Name = "txtValue3"
        Me.txtValue3.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue3)
        '
        'txtValue30
        '
        Me.txtValue30.Name = "txtValue30"
        Me.txtValue30.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue30)
        '
        'txtValue31
        '
        Me.txtValue31.Name = "txtValue31"
        Me.txtValue31.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue31)
        '
        'txtValue32
        '
        Me.txtValue32.Name = "txtValue32"
        Me.txtValue32.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue32)
        '
        'txtValue33
        '
        Me.txtValue33.Name = "txtValue33"
        Me.txtValue33.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue33)
        '
        'txtValue34
        '
        Me.txtValue34.Name = "txtValue34"
        Me.txtValue34.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue34)
        '
        'txtValue4
        '
        Me.txtValue4.Name = "txtValue4"
        Me.txtValue4.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue4)
        '
        'txtValue5
        '
        Me.txtValue5.Name = "txtValue5"
        Me.txtValue5.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue5)
        '
        'txtValue6
        '
        Me.txtValue6.Name = "txtValue6"
        Me.txtValue6.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue6)
        '
        'txtValue7
        '
        Me.txtValue7.Name = "txtValue7"
        Me.txtValue7.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue7)
        '
        'txtValue8
        '
        Me.txtValue8.Name = "txtValue8"
        Me.txtValue8.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue8)
        '
        'txtValue9
        '
        Me.txtValue9.Name = "txtValue9"
        Me.txtValue9.Size = New System.Drawing.Size(160, 21)
        Me.SetupFlowPanel.Controls.Add(Me.txtValue9)
        '
        'SetupFlowPanel
        '
        Me.SetupFlowPanel.AutoScroll = True
        Me.SetupFlowPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SetupFlowPanel.Name = "SetupFlowPanel"
        '
        'frmCompanySetup
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.SetupFlowPanel)
        Me.KeyPreview = True
        Me.Name = "frmCompanySetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Company Setup"
        Me.SetupFlowPanel.ResumeLayout(False)
        Me.SetupFlowPanel.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

End Class
