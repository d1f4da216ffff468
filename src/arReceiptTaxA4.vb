<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptTaxA4
	Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' Every control below is a Friend WithEvents field. Code anywhere in the same assembly can
	''' read or replace it, and any method with a Handles clause on it stays bound to whichever
	''' object the field currently holds, so assigning a new control moves the handlers with it.
	''' Each field is Nothing until assigned, and within this class only the constructor's
	''' InitializeComponent call can fill them, so using a control before construction finishes
	''' raises a NullReferenceException.
	''' </summary>
	Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
	Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
	''' <summary>
	''' A Picture control draws whatever Image it holds. With no image it prints as blank space but
	''' still takes up its size in the layout.
	''' </summary>
	Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
	Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
	Friend WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
	''' <summary>
	''' txtAmount through txtUnit are plain TextBox fields. The order of declarations here means
	''' nothing for layout, because a control's position and section come from the properties set on
	''' it, not from the order of its field.
	''' </summary>
	Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
	Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
	''' <summary>
	''' Numbered names such as Label23 or Shape2 tell nothing about position or content, so find a
	''' control's role from its properties and section. Keep such a name unchanged if other code
	''' uses it, since renaming a WithEvents field breaks every Handles clause that names it.
	''' </summary>
	Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Shape3 As DataDynamics.ActiveReports.Shape
	Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label25 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
	Friend WithEvents Label21 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
	Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
	Friend WithEvents Label17 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
	Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label27 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
	Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
	Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
	Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
	Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label39 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label31 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblPayCheque As DataDynamics.ActiveReports.Label
	Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
	Friend WithEvents Line35 As DataDynamics.ActiveReports.Line
	Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
	Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblPrintDatePaid As DataDynamics.ActiveReports.Label
	Friend WithEvents Label38 As DataDynamics.ActiveReports.Label
	''' <summary>
	''' Each CheckBox keeps its own Checked value. Nothing in this class makes chkCash, chkCheque,
	''' chkTransfer and chkCreditCard exclusive, so any number of them can print ticked at the same
	''' time.
	''' </summary>
	Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
	''' <summary>
	''' Cross-section lines, like CrossSectionBox1, start in a header section and end in the
	''' matching footer. They stretch over however many detail rows print, so moving a section
	''' boundary changes their length.
	''' </summary>
	Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
	Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
	Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
	Friend WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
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
	Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
	''' <summary>
	''' A ReportInfo control gets its text from the report engine while it renders, using its format
	''' string for values such as the page number or page count, not from a data field.
	''' </summary>
	Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
	Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
	Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label45 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
	Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
	Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
	Friend WithEvents Line37 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
	Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
	Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
	Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label43 As DataDynamics.ActiveReports.Label
	Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
	Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
	Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
	Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
	Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
	Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
	Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
	''' <summary>
	''' txtInvoiceID and BarcodeInvoiceID are separate controls that each hold their own value, so
	''' giving one of them the invoice number does not change the other.
	''' </summary>
	Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox

	''' <summary>
	''' These three fields start at zero on a new instance. The constructor never resets them, so
	''' running the same instance again keeps its old values.
	''' </summary>
	Dim _invoiceNumber As Integer
	''' <summary>
	''' Double stores binary fractions, so decimal money amounts are only approximated. For example,
	''' 0.1 + 0.2 yields 0.30000000000000004, and the error can grow as more rows are added to a
	''' running total.
	''' </summary>
	Dim _runningTotal As Double
	''' <summary>
	''' An Integer cannot be Nothing and starts at 0, so a fresh instance holds the same value here
	''' as one whose last row really had index 0. This field alone cannot tell the two cases apart.
	''' </summary>
	Dim _lastRowIndex As Integer
	''' <summary>
	''' This initializer runs once, when the report object is built: after MyBase.New and before
	''' InitializeComponent. The value comes from whatever document is current at that moment, and
	''' it does not follow later changes to the current document.
	''' </summary>
	Dim _pageCount As Integer = Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.Current.PageCount)

	''' <summary>
	''' The constructor is public and takes no parameters, so callers build the report with New
	''' arReceiptTaxA4(). Field initializers such as _pageCount run inside it, so an exception there
	''' escapes from New before any control exists. One example is a NullReferenceException when
	''' ActiveDocument or its Current is Nothing.
	''' </summary>
	Public Sub New()
		' MyBase.New must stay first. The ActiveReport base has to exist before
		' InitializeComponent adds sections and controls to it.
		MyBase.New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' This overrides the base Dispose(Boolean). In the standard .NET pattern, disposing is True
	''' when the call comes through Dispose() and False when it comes from the finalizer.
	''' </summary>
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' Release managed objects this class owns only inside this branch. On the finalizer path
		' (disposing False), other managed objects may already have been finalized and must not be
		' touched.
		If disposing Then
		End If
		' The base call must run whether or not disposing is True, so the ActiveReport base still
		' releases what it holds.
		MyBase.Dispose(disposing)
	End Sub

End Class
