' Declares an ActiveReports report with a page header, a detail band and a page footer, laid out
' with text boxes, labels, pictures, check boxes, lines, shapes, a barcode, a page-info control
' and cross-section boxes and lines. Every control is a Friend WithEvents field, so code in the
' same assembly can fill, show or hide it, and handlers can attach to it with Handles clauses.
' Construction runs the base report constructor, then the instance field initializers, then
' InitializeComponent, in that order. A row limit is read from the document that is current when
' the report is built. A report code is read once from a resource and shared by every instance.
#Region "Imports"
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptTaxA404
  Inherits DataDynamics.ActiveReports.ActiveReport

  ''' <summary>
  ''' ActiveReports prints the page header at the top of each page and the page footer at its
  ''' bottom, and repeats the detail band once per data record, so controls meant to repeat per row
  ''' must sit in the detail band.
  ''' </summary>
  Friend WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
  Friend WithEvents Detail1 As DataDynamics.ActiveReports.Detail
  Friend WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
  ''' <summary>
  ''' TextBox controls can be bound to a data source field through their DataField property or given
  ''' a value from code, while Label controls show fixed text.
  ''' </summary>
  Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
  Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
  Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
  Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
  Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Shape3 As DataDynamics.ActiveReports.Shape
  Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
  Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
  Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
  Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
  Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
  ''' <summary>
  ''' Cross-section boxes and lines, unlike plain Line and Shape controls, start in one section and
  ''' end in the matching closing section, so they stretch down the page across whatever detail rows
  ''' print between header and footer.
  ''' </summary>
  Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
  Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
  Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label39 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblPayCheque As DataDynamics.ActiveReports.Label
  Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
  Friend WithEvents Line35 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
  Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblPrintDatePaid As DataDynamics.ActiveReports.Label
  Friend WithEvents Label38 As DataDynamics.ActiveReports.Label
  ''' <summary>
  ''' Each CheckBox draws its own checked or unchecked mark from its Checked value, independently of
  ''' the other check boxes.
  ''' </summary>
  Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
  Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
  Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
  Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
  Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
  Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
  Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
  Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
  Friend WithEvents txtBank As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtBankRef As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
  Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
  Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
  Friend WithEvents Label36 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtBankBranch As DataDynamics.ActiveReports.TextBox
  Friend WithEvents LineCheque As DataDynamics.ActiveReports.Line
  Friend WithEvents LineTransfer As DataDynamics.ActiveReports.Line
  ''' <summary>
  ''' The barcode control draws its Text value in its configured symbology, so any string assigned
  ''' to it must contain only characters that symbology can encode.
  ''' </summary>
  Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
  ''' <summary>
  ''' A ReportInfo control takes its content from the running report, such as page number and page
  ''' count, through its format string rather than from a data field.
  ''' </summary>
  Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
  Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
  Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
  Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
  Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
  Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
  Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
  ''' <summary>
  ''' Picture controls show an image assigned at design time or from code; with no image they print
  ''' nothing in their area.
  ''' </summary>
  Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
  Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
  Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtBusinessPayee As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
  Friend WithEvents Shape5 As DataDynamics.ActiveReports.Shape
  Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
  Friend WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
  Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
  Friend WithEvents lblVat As DataDynamics.ActiveReports.Label
  Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
  Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtProductID As DataDynamics.ActiveReports.TextBox
  Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
  Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
  Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
  Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
  Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
  Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
  Friend WithEvents Label45 As DataDynamics.ActiveReports.Label

#Region "Constants"

#End Region

#Region "Enums"

#End Region

#Region "Structures"

#End Region
  ''' <summary>
  ''' Integer fields start at 0 and the Double at 0.0, so each new report instance begins with these
  ''' values cleared.
  ''' </summary>
  Private _pageIndex As Integer
  Private _runningTotal As Double
  Private _rowCounter As Integer
  ''' <summary>
  ''' VB runs instance field initializers after MyBase.New and before the rest of the constructor
  ''' body, so this limit reflects whichever document is current at the moment the report is
  ''' created. Changing the active document afterwards does not update a report that has already
  ''' been built.
  ''' </summary>
  Private _rowLimit As Integer = Global.Support.RowCountReader.GetLimit(Global.Support.ReportContext.ActiveDocument.Current.RowsPerPage)

  ''' <summary>
  ''' Because the field is Shared, its initializer runs once, before the type is first used, and
  ''' every instance reads the same value. The resource lookup is therefore not repeated for each
  ''' report.
  ''' </summary>
  Private Shared _reportCode As Integer = Global.Support.ResourceReader.ReadInt32(257504)

  ''' <summary>
  ''' MyBase.New must run first so the ActiveReport base is ready before the field initializers and
  ''' InitializeComponent fill the control fields declared above.
  ''' </summary>
  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

#Region "Report Events"

#End Region

#Region "Methods"
#End Region

#Region "Functions"

#End Region

#Region "Options"

#End Region

End Class
