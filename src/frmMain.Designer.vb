Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainRibbon As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents FirstRibbonPanel As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents FirstRibbonBar As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents FirstToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SecondToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ThirdToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FourthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FifthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SecondRibbonBar As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents SixthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SeventhToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EighthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NinthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EleventhToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ThirdRibbonBar As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents TwelfthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ThirteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FourteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FifteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SixteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SeventeenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SecondRibbonPanel As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents ThirdRibbonPanel As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents FourthRibbonBar As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents EighteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NineteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FourthRibbonPanel As DevComponents.DotNetBar.RibbonPanel

    ' Controls that ApplyStyleSettings names and no other piece declares.
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlNavigation As System.Windows.Forms.Panel
    Friend WithEvents pnlPageBody As System.Windows.Forms.Panel
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents stbChangeStyle As DevComponents.DotNetBar.StyleManager
    Friend WithEvents TitleLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnStyleBlack As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStyleBlue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStyleSilver As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStyleVistaGlass As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStyleAqua As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStyle2010Black As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStyle2010Blue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents barManager As DevComponents.DotNetBar.Bar
    Friend WithEvents mnuClosedTabs As DevComponents.DotNetBar.ButtonItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl()
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar()
        Me.itemUser = New DevComponents.DotNetBar.ButtonItem()
        Me.itemUserData = New DevComponents.DotNetBar.ButtonItem()
        Me.itemUserLog = New DevComponents.DotNetBar.ButtonItem()
        Me.itemLogUser = New DevComponents.DotNetBar.ButtonItem()
        Me.itemExit = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
        Me.itemCustomer = New DevComponents.DotNetBar.ButtonItem()
        Me.itemProduct = New DevComponents.DotNetBar.ButtonItem()
        Me.itemSupplier = New DevComponents.DotNetBar.ButtonItem()
        Me.itemEmployee = New DevComponents.DotNetBar.ButtonItem()
        Me.itemBarcode = New DevComponents.DotNetBar.ButtonItem()
        Me.itemCompany = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar()
        Me.itemInvoice = New DevComponents.DotNetBar.ButtonItem()
        Me.itemQuotation = New DevComponents.DotNetBar.ButtonItem()
        Me.itemINV = New DevComponents.DotNetBar.ButtonItem()
        Me.itemCash = New DevComponents.DotNetBar.ButtonItem()
        Me.itemMetroUI = New DevComponents.DotNetBar.ButtonItem()
        Me.itemReceivedMain = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar()
        Me.itemBarcodeA5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar()
        Me.itemAbout = New DevComponents.DotNetBar.ButtonItem()
        Me.itemHelp = New DevComponents.DotNetBar.ButtonItem()
        Me.itemRegister = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar7 = New DevComponents.DotNetBar.RibbonBar()
        Me.itemReport1 = New DevComponents.DotNetBar.ButtonItem()
        Me.itemReport2 = New DevComponents.DotNetBar.ButtonItem()
        Me.itemExportXLS = New DevComponents.DotNetBar.ButtonItem()
        Me.ApplicationButton1 = New DevComponents.DotNetBar.ApplicationButton()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.GalleryContainer1 = New DevComponents.DotNetBar.GalleryContainer()
        Me.labelItem8 = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItem5 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItem2 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItem3 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItem4 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.itemStyle = New DevComponents.DotNetBar.ButtonItem()
        Me.itemOffice2016 = New DevComponents.DotNetBar.ButtonItem()
        Me.itemOffice2010Blue = New DevComponents.DotNetBar.ButtonItem()
        Me.itemOffice2007Blue = New DevComponents.DotNetBar.ButtonItem()
        Me.itemMetro = New DevComponents.DotNetBar.ButtonItem()
        Me.itemMobile2014 = New DevComponents.DotNetBar.ButtonItem()
        Me.itemVS2012Light = New DevComponents.DotNetBar.ButtonItem()
        Me.itemOffice2010Black = New DevComponents.DotNetBar.ButtonItem()
        Me.swToolBar = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.statusBar = New DevComponents.DotNetBar.Bar()
        Me.lblDeveloper = New DevComponents.DotNetBar.LabelItem()
        Me.TitleLabel = New DevComponents.DotNetBar.LabelItem()
        Me.lblHtml = New DevComponents.DotNetBar.LabelItem()
        Me.lblEmail = New DevComponents.DotNetBar.LabelItem()
        Me.lblLineID = New DevComponents.DotNetBar.LabelItem()
        Me.lblDB = New DevComponents.DotNetBar.LabelItem()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me._components)
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar()
        Me.itemCompanySetup = New DevComponents.DotNetBar.ButtonItem()
        Me.itemSetupPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.itemLocateDB = New DevComponents.DotNetBar.ButtonItem()
        Me.itemBackup = New DevComponents.DotNetBar.ButtonItem()
        Me.itemCompact = New DevComponents.DotNetBar.ButtonItem()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.pnlNavigation = New System.Windows.Forms.Panel()
        Me.pnlPageBody = New System.Windows.Forms.Panel()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.stbChangeStyle = New DevComponents.DotNetBar.StyleManager(Me._components)
        Me.btnStyleBlack = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyleBlue = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyleSilver = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyleVistaGlass = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyleAqua = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyle2010Black = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyle2010Blue = New DevComponents.DotNetBar.ButtonItem()
        Me.barManager = New DevComponents.DotNetBar.Bar()
        Me.mnuClosedTabs = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonControl1.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.RibbonPanel5.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        Me.RibbonPanel3.SuspendLayout()
        Me.RibbonPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel5)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ApplicationButton1, Me.RibbonTabItem1, Me.RibbonTabItem5, Me.RibbonTabItem2, Me.RibbonTabItem3, Me.RibbonTabItem4, Me.itemStyle, Me.swToolBar, Me.ButtonItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Size = New System.Drawing.Size(1100, 150)
        Me.RibbonControl1.TabIndex = 0
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar6)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar5)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Name = "RibbonPanel1"
        '
        'RibbonBar5
        '
        Me.RibbonBar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemUser, Me.itemUserData, Me.itemUserLog, Me.itemLogUser, Me.itemExit})
        Me.RibbonBar5.Name = "RibbonBar5"
        Me.RibbonBar5.Width = 320
        '
        'itemUser
        '
        Me.itemUser.Name = "itemUser"
        Me.itemUser.Text = "User"
        '
        'itemUserData
        '
        Me.itemUserData.Name = "itemUserData"
        Me.itemUserData.Text = "User Data"
        '
        'itemUserLog
        '
        Me.itemUserLog.Name = "itemUserLog"
        Me.itemUserLog.Text = "User Log"
        '
        'itemLogUser
        '
        Me.itemLogUser.Name = "itemLogUser"
        Me.itemLogUser.Text = "Log User"
        '
        'itemExit
        '
        Me.itemExit.Name = "itemExit"
        Me.itemExit.Text = "Exit"
        '
        'RibbonBar1
        '
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemCustomer, Me.itemProduct, Me.itemSupplier, Me.itemEmployee, Me.itemBarcode, Me.itemCompany})
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Width = 420
        '
        'itemCustomer
        '
        Me.itemCustomer.Name = "itemCustomer"
        Me.itemCustomer.Text = "Customer"
        '
        'itemProduct
        '
        Me.itemProduct.Name = "itemProduct"
        Me.itemProduct.Text = "Product"
        '
        'itemSupplier
        '
        Me.itemSupplier.Name = "itemSupplier"
        Me.itemSupplier.Text = "Supplier"
        '
        'itemEmployee
        '
        Me.itemEmployee.Name = "itemEmployee"
        Me.itemEmployee.Text = "Employee"
        '
        'itemBarcode
        '
        Me.itemBarcode.Name = "itemBarcode"
        Me.itemBarcode.Text = "Barcode"
        '
        'itemCompany
        '
        Me.itemCompany.Name = "itemCompany"
        Me.itemCompany.Text = "Company"
        '
        'RibbonBar6
        '
        Me.RibbonBar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar6.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemInvoice, Me.itemQuotation, Me.itemINV, Me.itemCash, Me.itemMetroUI, Me.itemReceivedMain})
        Me.RibbonBar6.Name = "RibbonBar6"
        Me.RibbonBar6.Width = 360
        '
        'itemInvoice
        '
        Me.itemInvoice.Name = "itemInvoice"
        Me.itemInvoice.Text = "Invoice"
        '
        'itemQuotation
        '
        Me.itemQuotation.Name = "itemQuotation"
        Me.itemQuotation.Text = "Quotation"
        '
        'itemINV
        '
        Me.itemINV.Name = "itemINV"
        Me.itemINV.Text = "INV"
        '
        'itemCash
        '
        Me.itemCash.Name = "itemCash"
        Me.itemCash.Text = "Cash"
        '
        'itemMetroUI
        '
        Me.itemMetroUI.Name = "itemMetroUI"
        Me.itemMetroUI.Text = "Metro UI"
        '
        'itemReceivedMain
        '
        Me.itemReceivedMain.Name = "itemReceivedMain"
        Me.itemReceivedMain.Text = "Received Main"
        '
        'RibbonPanel5
        '
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar2)
        Me.RibbonPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel5.Name = "RibbonPanel5"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemBarcodeA5, Me.ButtonItem23})
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Width = 220
        '
        'itemBarcodeA5
        '
        Me.itemBarcodeA5.Name = "itemBarcodeA5"
        Me.itemBarcodeA5.Text = "Barcode A5"
        '
        'ButtonItem23
        '
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.Text = "Button Item 23"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar7)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Name = "RibbonPanel2"
        '
        'RibbonBar7
        '
        Me.RibbonBar7.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar7.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemReport1, Me.itemReport2, Me.itemExportXLS})
        Me.RibbonBar7.Name = "RibbonBar7"
        Me.RibbonBar7.Width = 260
        '
        'itemReport1
        '
        Me.itemReport1.Name = "itemReport1"
        Me.itemReport1.Text = "Report 1"
        '
        'itemReport2
        '
        Me.itemReport2.Name = "itemReport2"
        Me.itemReport2.Text = "Report 2"
        '
        'itemExportXLS
        '
        Me.itemExportXLS.Name = "itemExportXLS"
        Me.itemExportXLS.Text = "Export XLS"
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar3)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Name = "RibbonPanel3"
        '
        'RibbonBar3
        '
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemCompanySetup, Me.itemSetupPrint, Me.itemLocateDB, Me.itemBackup, Me.itemCompact})
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Width = 400
        '
        'itemCompanySetup
        '
        Me.itemCompanySetup.Name = "itemCompanySetup"
        Me.itemCompanySetup.Text = "Company Setup"
        '
        'itemSetupPrint
        '
        Me.itemSetupPrint.Name = "itemSetupPrint"
        Me.itemSetupPrint.Text = "Setup Print"
        '
        'itemLocateDB
        '
        Me.itemLocateDB.Name = "itemLocateDB"
        Me.itemLocateDB.Text = "Locate DB"
        '
        'itemBackup
        '
        Me.itemBackup.Name = "itemBackup"
        Me.itemBackup.Text = "Backup"
        '
        'itemCompact
        '
        Me.itemCompact.Name = "itemCompact"
        Me.itemCompact.Text = "Compact"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar4)
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Name = "RibbonPanel4"
        '
        'RibbonBar4
        '
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemAbout, Me.itemHelp, Me.itemRegister})
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Width = 220
        '
        'itemAbout
        '
        Me.itemAbout.Name = "itemAbout"
        Me.itemAbout.Text = "About"
        '
        'itemHelp
        '
        Me.itemHelp.Name = "itemHelp"
        Me.itemHelp.Text = "Help"
        '
        'itemRegister
        '
        Me.itemRegister.Name = "itemRegister"
        Me.itemRegister.Text = "Register"
        '
        'RibbonTabItem1
        '
        Me.RibbonTabItem1.Checked = True
        Me.RibbonTabItem1.Name = "RibbonTabItem1"
        Me.RibbonTabItem1.Panel = Me.RibbonPanel1
        Me.RibbonTabItem1.Text = "Home"
        '
        'RibbonTabItem5
        '
        Me.RibbonTabItem5.Name = "RibbonTabItem5"
        Me.RibbonTabItem5.Panel = Me.RibbonPanel5
        Me.RibbonTabItem5.Text = "Barcode"
        '
        'RibbonTabItem2
        '
        Me.RibbonTabItem2.Name = "RibbonTabItem2"
        Me.RibbonTabItem2.Panel = Me.RibbonPanel2
        Me.RibbonTabItem2.Text = "Reports"
        '
        'RibbonTabItem3
        '
        Me.RibbonTabItem3.Name = "RibbonTabItem3"
        Me.RibbonTabItem3.Panel = Me.RibbonPanel3
        Me.RibbonTabItem3.Text = "Setup"
        '
        'RibbonTabItem4
        '
        Me.RibbonTabItem4.Name = "RibbonTabItem4"
        Me.RibbonTabItem4.Panel = Me.RibbonPanel4
        Me.RibbonTabItem4.Text = "Help"
        '
        'ApplicationButton1
        '
        Me.ApplicationButton1.Name = "ApplicationButton1"
        Me.ApplicationButton1.Text = "Application"
        Me.ApplicationButton1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        '
        'ItemContainer1
        '
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2, Me.ItemContainer4})
        '
        'ItemContainer2
        '
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer3, Me.GalleryContainer1})
        '
        'ItemContainer3
        '
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5, Me.ButtonItem6, Me.ButtonItem7})
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "Button Item 2"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Button Item 3"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Button Item 4"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "Button Item 5"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.Text = "Button Item 6"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "Button Item 7"
        '
        'GalleryContainer1
        '
        Me.GalleryContainer1.Name = "GalleryContainer1"
        Me.GalleryContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.labelItem8, Me.ButtonItem8, Me.ButtonItem9, Me.ButtonItem10, Me.ButtonItem11})
        '
        'labelItem8
        '
        Me.labelItem8.Name = "labelItem8"
        Me.labelItem8.Text = "Label Item 8"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "Button Item 8"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "Button Item 9"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "Button Item 10"
        '
        'ButtonItem11
        '
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "Button Item 11"
        '
        'ItemContainer4
        '
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem12, Me.ButtonItem13})
        '
        'ButtonItem12
        '
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Text = "Button Item 12"
        '
        'ButtonItem13
        '
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.Text = "Button Item 13"
        '
        'itemStyle
        '
        Me.itemStyle.Name = "itemStyle"
        Me.itemStyle.Text = "Style"
        Me.itemStyle.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemOffice2016, Me.itemOffice2010Blue, Me.itemOffice2007Blue, Me.itemMetro, Me.itemMobile2014, Me.itemVS2012Light, Me.itemOffice2010Black})
        '
        'itemOffice2016
        '
        Me.itemOffice2016.Name = "itemOffice2016"
        Me.itemOffice2016.Text = "Office 2016"
        '
        'itemOffice2010Blue
        '
        Me.itemOffice2010Blue.Name = "itemOffice2010Blue"
        Me.itemOffice2010Blue.Text = "Office 2010 Blue"
        '
        'itemOffice2007Blue
        '
        Me.itemOffice2007Blue.Name = "itemOffice2007Blue"
        Me.itemOffice2007Blue.Text = "Office 2007 Blue"
        '
        'itemMetro
        '
        Me.itemMetro.Name = "itemMetro"
        Me.itemMetro.Text = "Metro"
        '
        'itemMobile2014
        '
        Me.itemMobile2014.Name = "itemMobile2014"
        Me.itemMobile2014.Text = "Mobile 2014"
        '
        'itemVS2012Light
        '
        Me.itemVS2012Light.Name = "itemVS2012Light"
        Me.itemVS2012Light.Text = "VS 2012 Light"
        '
        'itemOffice2010Black
        '
        Me.itemOffice2010Black.Name = "itemOffice2010Black"
        Me.itemOffice2010Black.Text = "Office 2010 Black"
        '
        'swToolBar
        '
        Me.swToolBar.Name = "swToolBar"
        Me.swToolBar.Text = "Tool Bar"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Button Item 1"
        '
        'statusBar
        '
        Me.statusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.statusBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TitleLabel, Me.lblDeveloper, Me.lblHtml, Me.lblEmail, Me.lblLineID, Me.lblDB})
        Me.statusBar.Location = New System.Drawing.Point(0, 692)
        Me.statusBar.Name = "statusBar"
        Me.statusBar.Size = New System.Drawing.Size(1100, 28)
        Me.statusBar.TabIndex = 1
        '
        'TitleLabel
        '
        Me.TitleLabel.Name = "TitleLabel"
        '
        'lblDeveloper
        '
        Me.lblDeveloper.Name = "lblDeveloper"
        Me.lblDeveloper.Text = "Developer"
        '
        'lblHtml
        '
        Me.lblHtml.Name = "lblHtml"
        Me.lblHtml.Text = "Html"
        '
        'lblEmail
        '
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Text = "Email"
        '
        'lblLineID
        '
        Me.lblLineID.Name = "lblLineID"
        Me.lblLineID.Text = "Line ID"
        '
        'lblDB
        '
        Me.lblDB.Name = "lblDB"
        Me.lblDB.Text = "DB"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Blue
        '
        'pnlHeader, pnlNavigation, pnlPageBody, pnlFooter, stbChangeStyle and the btnStyle buttons:
        'only ApplyStyleSettings names them, and nothing calls it; they are made but not placed.
        '
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlNavigation.Name = "pnlNavigation"
        Me.pnlPageBody.Name = "pnlPageBody"
        Me.pnlFooter.Name = "pnlFooter"
        Me.btnStyleBlack.Name = "btnStyleBlack"
        Me.btnStyleBlack.Text = "Style Black"
        Me.btnStyleBlue.Name = "btnStyleBlue"
        Me.btnStyleBlue.Text = "Style Blue"
        Me.btnStyleSilver.Name = "btnStyleSilver"
        Me.btnStyleSilver.Text = "Style Silver"
        Me.btnStyleVistaGlass.Name = "btnStyleVistaGlass"
        Me.btnStyleVistaGlass.Text = "Style Vista Glass"
        Me.btnStyleAqua.Name = "btnStyleAqua"
        Me.btnStyleAqua.Text = "Style Aqua"
        Me.btnStyle2010Black.Name = "btnStyle2010Black"
        Me.btnStyle2010Black.Text = "Style 2010 Black"
        Me.btnStyle2010Blue.Name = "btnStyle2010Blue"
        Me.btnStyle2010Blue.Text = "Style 2010 Blue"
        '
        'barManager and mnuClosedTabs: the style and window-setting handlers colour the one and
        'show or hide the other; they are made but not placed.
        '
        Me.barManager.Name = "barManager"
        Me.mnuClosedTabs.Name = "mnuClosedTabs"
        Me.mnuClosedTabs.Text = "Closed Tabs"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 720)
        Me.Controls.Add(Me.statusBar)
        Me.Controls.Add(Me.RibbonControl1)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BelriRia"
        Me.RibbonControl1.ResumeLayout(False)
        Me.RibbonPanel1.ResumeLayout(False)
        Me.RibbonPanel5.ResumeLayout(False)
        Me.RibbonPanel2.ResumeLayout(False)
        Me.RibbonPanel3.ResumeLayout(False)
        Me.RibbonPanel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

        ' The other pieces name the same controls once more; those names refer to the same instances.
        Me.MainRibbon = Me.RibbonControl1
        Me.FirstRibbonPanel = Me.RibbonPanel1
        Me.FirstRibbonBar = Me.RibbonBar5
        Me.FirstToolButton = Me.itemUser
        Me.SecondToolButton = Me.itemUserData
        Me.ThirdToolButton = Me.itemUserLog
        Me.FourthToolButton = Me.itemLogUser
        Me.FifthToolButton = Me.itemExit
        Me.SecondRibbonBar = Me.RibbonBar1
        Me.SixthToolButton = Me.itemCustomer
        Me.SeventhToolButton = Me.itemProduct
        Me.EighthToolButton = Me.itemSupplier
        Me.NinthToolButton = Me.itemEmployee
        Me.TenthToolButton = Me.itemBarcode
        Me.EleventhToolButton = Me.itemCompany
        Me.ThirdRibbonBar = Me.RibbonBar6
        Me.TwelfthToolButton = Me.itemInvoice
        Me.ThirteenthToolButton = Me.itemQuotation
        Me.FourteenthToolButton = Me.itemINV
        Me.FifteenthToolButton = Me.itemCash
        Me.SixteenthToolButton = Me.itemMetroUI
        Me.SeventeenthToolButton = Me.itemReceivedMain
        Me.SecondRibbonPanel = Me.RibbonPanel3
        Me.ThirdRibbonPanel = Me.RibbonPanel5
        Me.FourthRibbonBar = Me.RibbonBar2
        Me.EighteenthToolButton = Me.itemBarcodeA5
        Me.NineteenthToolButton = Me.ButtonItem23
        Me.FourthRibbonPanel = Me.RibbonPanel4
        Me.MainRibbon2 = Me.RibbonBar4
        Me.SaveButton = Me.itemAbout
        Me.PrintButton = Me.itemHelp
        Me.ExportButton = Me.itemRegister
        Me.MainRibbonPanel = Me.RibbonPanel2
        Me.SecondaryRibbon = Me.RibbonBar7
        Me.OptionsButton = Me.itemReport1
        Me.HelpButton = Me.itemReport2
        Me.ExitButton = Me.itemExportXLS
        Me.AppMenuButton = Me.ApplicationButton1
        Me.ItemGroupOne = Me.ItemContainer1
        Me.ItemGroupTwo = Me.ItemContainer2
        Me.ItemGroupThree = Me.ItemContainer3
        Me.NewPageButton = Me.ButtonItem2
        Me.EditPageButton = Me.ButtonItem3
        Me.DeletePageButton = Me.ButtonItem4
        Me.CopyPageButton = Me.ButtonItem5
        Me.MovePageButton = Me.ButtonItem6
        Me.SearchButton = Me.ButtonItem7
        Me.PageGallery = Me.GalleryContainer1
        Me.StatusLabel = Me.labelItem8
        Me.RefreshButton = Me.ButtonItem8
        Me.ZoomInButton = Me.ButtonItem9
        Me.ZoomOutButton = Me.ButtonItem10
        Me.PreviewButton = Me.ButtonItem11
        Me.ItemGroupFour = Me.ItemContainer4
        Me.PrintAllButton = Me.ButtonItem12
        Me.CloseButton = Me.ButtonItem13
        Me.HomeTab = Me.RibbonTabItem1
        Me.ViewTab = Me.RibbonTabItem5
        Me.ToolsTab = Me.RibbonTabItem2
        Me.ReportsTab = Me.RibbonTabItem3
        Me.SettingsTab = Me.RibbonTabItem4
        Me.LanguageButton = Me.itemStyle
        Me.AboutButton = Me.itemOffice2016
        Me.SupportButton = Me.itemOffice2010Blue
        Me.UpdateButton = Me.itemOffice2007Blue
        Me.RegisterButton = Me.itemMetro
        Me.LogoutButton = Me.itemMobile2014
        Me.BackupButton = Me.itemVS2012Light
        Me.RestoreButton = Me.itemOffice2010Black
        Me.DeveloperLabel = Me.lblDeveloper
        Me.HtmlLabel = Me.lblHtml
        Me.EmailLabel = Me.lblEmail
        Me.LineIdLabel = Me.lblLineID
        Me.DbLabel = Me.lblDB
        Me.MainRibbon3 = Me.RibbonBar3
        Me.CompanySetupItem = Me.itemCompanySetup
        Me.SetupPrintItem = Me.itemSetupPrint
        Me.LocateDbItem = Me.itemLocateDB
        Me.BackupItem = Me.itemBackup
        Me.CompactItem = Me.itemCompact
        Me.Worker = Me.BackgroundWorker1
    End Sub
End Class
