' Declares the controls and private state of a Windows Forms window for editing company setup
' data, arranged on a DevComponents SuperTabControl with four tabs. Every control field is Friend
' WithEvents, so handlers in this class can attach through Handles clauses, and assigning a new
' control to a field moves those handlers onto it. The controls fall into company contact and tax
' inputs, picture boxes with browse and delete buttons, nine repeated sets of document-numbering
' inputs, print and remark options, and bank and payment choices. Importing System.Drawing.Image
' brings that class's shared members, such as FromFile and FromStream, into scope without
' qualification. The private fields at the end start at their defaults of zero, False or Nothing
' until assigned.
Imports System.IO
Imports System.Drawing.Image
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for non-visual components; nothing here assigns it, so it stays Nothing until
    ''' something sets it.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The four tabs are declared as SuperTabItem and SuperTabControlPanel pairs numbered 1 to 4,
    ''' so adding a tab means declaring a new item and panel together.
    ''' </summary>
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' btnDeleteImg and btnBrowse are declared beside picData; the same picture, browse and delete
    ''' trio repeats further down for the authorized, payee, bidder and biller images.
    ''' </summary>
    Friend WithEvents btnDeleteImg As System.Windows.Forms.Button
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents picData As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The tax rate is typed into a TextBox, so it arrives as text and must be parsed before any
    ''' arithmetic.
    ''' </summary>
    Friend WithEvents txtTaxRate As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyBranch As System.Windows.Forms.TextBox
    ''' <summary>
    ''' btnProvince is declared alongside cmbProvince, and btnBank is later declared alongside
    ''' cmbBank in the same button-plus-combo arrangement.
    ''' </summary>
    Friend WithEvents btnProvince As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtFacsimile As System.Windows.Forms.TextBox
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtPostCode As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbProvince As System.Windows.Forms.ComboBox
    Friend WithEvents txtAmphur As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyTaxId As System.Windows.Forms.TextBox
    Friend WithEvents txtContactPerson As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' First of nine document-numbering sets, for Pro, Emp, Inv, Cus, Quo, Bill, Cash, Supplier and
    ''' Receipt. Each set has a sample label, year and minus check boxes, a length combo box and a
    ''' prefix text box; changing one set's shape usually means changing all nine.
    ''' </summary>
    Friend WithEvents lblSamplePro As System.Windows.Forms.Label
    Friend WithEvents chkYearPro As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinusPro As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each length is a ComboBox, so its value is a selected item or index rather than a typed
    ''' number and needs conversion before use as a count.
    ''' </summary>
    Friend WithEvents cmbLengthPro As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtPrefixPro As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblSampleEmp As System.Windows.Forms.Label
    Friend WithEvents lblSampleInv As System.Windows.Forms.Label
    Friend WithEvents lblSampleCus As System.Windows.Forms.Label
    Friend WithEvents chkYearEmp As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinusEmp As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLengthEmp As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPrefixEmp As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chkYearInv As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinusInv As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLengthInv As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPrefixInv As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chkYearCus As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinusCus As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLengthCus As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPrefixCus As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    ''' <summary>
    ''' The Quo and Bill sets follow the Panel1 buttons rather than sitting with the Pro, Emp, Inv
    ''' and Cus sets, so declaration order does not follow set order.
    ''' </summary>
    Friend WithEvents lblSampleQuo As System.Windows.Forms.Label
    Friend WithEvents chkYearQuo As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinusQuo As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLengthQuo As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtPrefixQuo As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblSampleBill As System.Windows.Forms.Label
    Friend WithEvents chkYearBill As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinusBill As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLengthBill As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtPrefixBill As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    ''' <summary>
    ''' Authorized, payee, bidder and biller each get a delete button, a browse button, a picture
    ''' box, an enable check box, a print check box and a text box, six controls per image.
    ''' </summary>
    Friend WithEvents btnDelAuthorized As System.Windows.Forms.Button
    Friend WithEvents btnAuthorized As System.Windows.Forms.Button
    Friend WithEvents picAuthorized As System.Windows.Forms.PictureBox
    Friend WithEvents btnDelPayee As System.Windows.Forms.Button
    Friend WithEvents btnPayee As System.Windows.Forms.Button
    Friend WithEvents picPayee As System.Windows.Forms.PictureBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbTaxType As System.Windows.Forms.ComboBox
    Friend WithEvents btnDelBidder As System.Windows.Forms.Button
    Friend WithEvents btnBidder As System.Windows.Forms.Button
    Friend WithEvents picBidder As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Print format and paper size are ComboBox choices, so the saved value depends on the item
    ''' list each box is filled with.
    ''' </summary>
    Friend WithEvents cmbPrintFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmbPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' Two separate header text boxes, one for the invoice and one for its copy, so each header can
    ''' be edited on its own.
    ''' </summary>
    Friend WithEvents txtHeaderInvoiceCopy As System.Windows.Forms.TextBox
    Friend WithEvents txtHeaderInvoice As System.Windows.Forms.TextBox
    Friend WithEvents chkBidder As System.Windows.Forms.CheckBox
    Friend WithEvents chkPayee As System.Windows.Forms.CheckBox
    Friend WithEvents chkAuthorized As System.Windows.Forms.CheckBox
    Friend WithEvents txtAuthorized As System.Windows.Forms.TextBox
    Friend WithEvents chkPrintDateQuotation As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintDateReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintPayee As System.Windows.Forms.CheckBox
    Friend WithEvents txtBidder As System.Windows.Forms.TextBox
    Friend WithEvents chkPrintBidder As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintAuthorized As System.Windows.Forms.CheckBox
    Friend WithEvents txtPayee As System.Windows.Forms.TextBox
    Friend WithEvents chkBiller As System.Windows.Forms.CheckBox
    Friend WithEvents btnDelBiller As System.Windows.Forms.Button
    Friend WithEvents btnBiller As System.Windows.Forms.Button
    Friend WithEvents picBiller As System.Windows.Forms.PictureBox
    Friend WithEvents chkPrintBiller As System.Windows.Forms.CheckBox
    Friend WithEvents txtBiller As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtEMail As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtUrl As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Fourth tab pair, holding the bank, payment and remark inputs declared after it.
    ''' </summary>
    Friend WithEvents SuperTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents SuperTabItem4 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtBankRef As System.Windows.Forms.TextBox
    Friend WithEvents txtBankBranch As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtAcPayee As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtRemarkInv As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' Payment type is a ComboBox selection, not free text.
    ''' </summary>
    Friend WithEvents cmbPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtRemarkQuo As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents btnBank As System.Windows.Forms.Button
    Friend WithEvents cmbBank As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    ''' <summary>
    ''' Cash numbering set, with the same shape as the other eight sets.
    ''' </summary>
    Friend WithEvents lblSampleCash As System.Windows.Forms.Label
    Friend WithEvents chkYearCash As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinusCash As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLengthCash As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtPrefixCash As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtPayCheque As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents lblCondition As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents chkLangEng As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Six month check boxes are declared here, apart from the numbering sets they sit near, and
    ''' there are fewer of them than the nine sets.
    ''' </summary>
    Friend WithEvents chkMonthCash As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthQuotation As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthInvBill As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Invoice and quotation template numbers are chosen from ComboBox lists, so only listed
    ''' templates can be picked.
    ''' </summary>
    Friend WithEvents cmbInvTemplateNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents chkPrintBusiness As System.Windows.Forms.CheckBox
    Friend WithEvents cmbQuoTemplateNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    ''' <summary>
    ''' Three due-period combo boxes, for invoice bill, quotation and invoice, each paired with its
    ''' own labels.
    ''' </summary>
    Friend WithEvents cmbInvBillDue As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents cmbQuotationDue As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents cmbInvoiceDue As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    ''' <summary>
    ''' Employee is picked from a ComboBox, so the choice is limited to whatever items the box is
    ''' loaded with.
    ''' </summary>
    Friend WithEvents cmbEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents chkPaidStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthSupplier As System.Windows.Forms.CheckBox
    Friend WithEvents lblSampleSupplier As System.Windows.Forms.Label
    Friend WithEvents chkYearSupplier As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinusSupplier As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLengthSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' supplierPrefixBox and receiptPrefixBox break the txtPrefix naming used by the other seven
    ''' sets, so a search for txtPrefix misses them.
    ''' </summary>
    Friend WithEvents supplierPrefixBox As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents chkMonthReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents lblSampleReceipt As System.Windows.Forms.Label
    Friend WithEvents chkYearReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinusReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLengthReceipt As System.Windows.Forms.ComboBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents receiptPrefixBox As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label

    ''' <summary>
    ''' Integer that holds 0 until assigned.
    ''' </summary>
    Private _companyId As Integer
    ''' <summary>
    ''' Boolean that stays False until assigned.
    ''' </summary>
    Private _isNewRecord As Boolean
    ''' <summary>
    ''' The three helper fields are declared without New, so each stays Nothing until an instance is
    ''' created, and calling a member on one before then throws a NullReferenceException.
    ''' </summary>
    Private _dataBase As clsDataBase
    Private _comboBoxData As clsComboBoxData
    Private _dataGrid As clsDataGrid
    ''' <summary>
    ''' Current and previous image paths are kept as two separate fields, so both values can be held
    ''' at the same time.
    ''' </summary>
    Private _imagePath As String
    Private _previousImagePath As String
    ''' <summary>
    ''' Declared as the abstract System.IO.Stream, so any stream type can be stored here; nothing
    ''' shown opens or closes it.
    ''' </summary>
    Private _stream As System.IO.Stream
    ''' <summary>
    ''' These String fields start as Nothing, not an empty string; VB's = operator treats Nothing
    ''' and "" as equal, but String.Length or other member calls on Nothing throw.
    ''' </summary>
    Private _primaryLogoText As String
    Private _savedFilePath As String
    Private _logoFilePath As String
    ''' <summary>
    ''' The empty-logo path is a separate field from the logo and saved paths, so all three values
    ''' can be held at once.
    ''' </summary>
    Private _emptyLogoPath As String
    Private _secondaryLogoText As String
    Private _savedLogoPath As String
    ''' <summary>
    ''' The signature file path and empty-signature path follow the same pairing as the logo path
    ''' fields above.
    ''' </summary>
    Private _signatureFilePath As String
    Private _emptySignaturePath As String

End Class
