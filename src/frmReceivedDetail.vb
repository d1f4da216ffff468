' Declares the controls and per-instance state of a Windows Forms window built around a tabbed
' control, with one tab for entering a received document and others holding report viewers. The
' data tab gathers supplier and customer details, dates, payment and bank fields, an item grid
' with search and reorder buttons, and discount, VAT and total boxes. Almost every control is held
' in a WithEvents field, so handler methods declared with Handles clauses on these names receive
' their events. The regions at the end hold a database helper, combo and grid helpers, an item
' table and print-related controls, all created when the form instance is constructed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The tab control is the outer container, and each SuperTabControlPanel field is a page body
    ''' that the tab items switch between.
    ''' </summary>
    Friend WithEvents tabReceived As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabItemData As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabItemPrint As DevComponents.DotNetBar.SuperTabItem
    ''' <summary>
    ''' These three WithEvents fields let Handles clauses attach Click handlers, and assigning a new
    ''' Button to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The VAT rate box is separate from the computed VAT amount in txtVat, so a rate and its
    ''' resulting amount can be shown side by side.
    ''' </summary>
    Friend WithEvents txtVatRate As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtDiscountPercent As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' Net total, VAT, special discount, discount and grand total are separate boxes, so any
    ''' recalculation must update each of them.
    ''' </summary>
    Friend WithEvents txtNetTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtVat As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecialDiscount As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtGrandTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' The date-paid picker sits next to the paid-status check box, and both are WithEvents, so a
    ''' handler can react to either changing.
    ''' </summary>
    Friend WithEvents dtpDatePaid As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkPaidStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintRemark As System.Windows.Forms.CheckBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These two radio buttons sit in the same group box, so Windows Forms keeps at most one of
    ''' them checked at a time.
    ''' </summary>
    Friend WithEvents optDiscountPercent As System.Windows.Forms.RadioButton
    Friend WithEvents optDiscountBaht As System.Windows.Forms.RadioButton
    Friend WithEvents chkShowID As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' The item grid is the DotNetBar extended DataGridView; search text, the product search button
    ''' and the move up/down buttons sit around it.
    ''' </summary>
    Friend WithEvents dgvData As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnSearchProduct As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This viewer and Viewer2 live on separate tab panels, each hosting its own ActiveReports
    ''' document view.
    ''' </summary>
    Friend WithEvents Viewer1 As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtSupplierName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtSupplierTaxID As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSupplierID As System.Windows.Forms.TextBox
    Friend WithEvents txtFacsimile As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchSupplier As System.Windows.Forms.Button
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkAutoID As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The received-document ID box is paired with the auto-ID check box declared just above it.
    ''' </summary>
    Friend WithEvents txtReceivedID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBankRef As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtEmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents btnEmployee As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPrintFormat As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTaxType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtpDateReceived As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDateInvoice As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtBankBranch As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents btnBank As System.Windows.Forms.Button
    ''' <summary>
    ''' The bank combo, branch box and bank button together describe one bank entry alongside
    ''' txtBankRef.
    ''' </summary>
    Friend WithEvents cmbBank As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents chkShowLogo As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Header text boxes for the original and the copy are kept separate, so printed copies can
    ''' carry different headings.
    ''' </summary>
    Friend WithEvents txtHeaderInvoice As System.Windows.Forms.TextBox
    Friend WithEvents txtRefenceDoc As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents chkProduct As System.Windows.Forms.CheckBox
    Friend WithEvents chkDateReceived As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintBarcode As System.Windows.Forms.CheckBox
    Friend WithEvents chkDateInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents txtHeaderInvoiceCopy As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtHeaderBill1 As System.Windows.Forms.TextBox
    Friend WithEvents chkHeaderBill1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLangEng As System.Windows.Forms.CheckBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents lblCondition As System.Windows.Forms.Label
    Friend WithEvents chkVatInclude As System.Windows.Forms.CheckBox
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Viewer2 As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents txtPostCode As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The second group of address fields, prefixed Cus, repeats name, address, amphur, province,
    ''' postcode and phone, with its own English and Bangkok check boxes.
    ''' </summary>
    Friend WithEvents txtCusPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtCusPostCode As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtCusAmphur As System.Windows.Forms.TextBox
    Friend WithEvents txtCusAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtCusName As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtCusProvince As System.Windows.Forms.TextBox
    Friend WithEvents chkCusEng As System.Windows.Forms.CheckBox
    Friend WithEvents chkBangkok As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintFragile As System.Windows.Forms.CheckBox
    Friend WithEvents btnPaperForm As System.Windows.Forms.Button
    Friend WithEvents chkPrintNetTotal As System.Windows.Forms.CheckBox
    Friend WithEvents cmbPayMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtCalDate As System.Windows.Forms.TextBox
    Friend WithEvents chkShowDetail As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintDescription As System.Windows.Forms.CheckBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button
    Friend WithEvents btnMoveDown As System.Windows.Forms.Button

    ''' <summary>
    ''' Both tick counters are Long, as tick counts need, and start at zero until code assigns them.
    ''' </summary>
    Dim _lastLoadTicks As Long
    Dim _lastSaveTicks As Long
    ''' <summary>
    ''' Evaluated once, while the instance is constructed: the flag is True whenever the resource
    ''' value read is nonzero, and later changes to that resource are not seen by an existing form.
    ''' </summary>
    Dim _isEditMode As Boolean = Support.ResourceReader.ReadInt32(120696) <> 0

#Region "Data"

    ''' <summary>
    ''' The database helper is created per form instance, so two open forms do not share this
    ''' object.
    ''' </summary>
    Dim _database As New clsDataBase
    Dim _comboBoxData As New clsComboBoxData
    ''' <summary>
    ''' Unlike the helpers around it, the item table has no initializer and stays Nothing until
    ''' assigned, so any code that reads it before then must handle Nothing.
    ''' </summary>
    Dim _itemTable As DataTable
    ''' <summary>
    ''' A fresh grid helper per form, created alongside the database and combo helpers before any
    ''' form code uses them.
    ''' </summary>
    Dim _gridData As New clsDataGrid

#End Region

#Region "Print"

    ''' <summary>
    ''' The button caption is fetched from the string table once, when the field is initialized, so
    ''' it does not follow later changes to that table.
    ''' </summary>
    Dim _toolStripButton As New ToolStripButton(Support.StringTable2.GetString(130877))
    ''' <summary>
    ''' These two combo boxes are created in code rather than declared WithEvents, so Handles
    ''' clauses cannot bind to them and any events must be wired with AddHandler.
    ''' </summary>
    Dim _comboBoxSecond As New ComboBox
    Dim _comboBoxThird As New ComboBox

#End Region

End Class
