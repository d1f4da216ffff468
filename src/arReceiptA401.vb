' A receipt and tax-invoice report layout built on ActiveReports, with controls for the seller
' header and logo, the customer block, item rows, totals, the amount in words, payment method and
' bank details, an invoice barcode and signature images. Each control is held in a WithEvents
' field so that handlers declared with Handles can bind to its events. The private counters and
' the copy count sit beside the controls and start out when the report is constructed.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arReceiptA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The seller's identity fields (heading, business name, tax ID, address, logo) are grouped
    ''' here. Renaming any WithEvents field also breaks every Handles clause and every assignment
    ''' that uses the old name.
    ''' </summary>
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Item row fields: amount, discount, price, item number, description, quantity and unit.
    ''' </summary>
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    ''' <summary>
    ''' Customer contact and document fields: phone, name, fax, address, customer ID, employee,
    ''' issue date and due date. The matching labels are declared between them.
    ''' </summary>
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
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Summary fields: summed discount, the amount written out in Thai baht, net and grand totals,
    ''' special discount, tax and remark.
    ''' </summary>
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label39 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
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
    ''' Payment method check boxes for cash, cheque and transfer, with a credit card box declared
    ''' further down. Each one sits next to the lines and bank text boxes that belong to that
    ''' method.
    ''' </summary>
    Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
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
    ''' <summary>
    ''' The barcode control is named for the invoice ID, and the ReportInfo control below it is
    ''' named for page numbering.
    ''' </summary>
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Signature images for the authorizing person and the payee, each placed near its own name
    ''' label.
    ''' </summary>
    Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape4 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessPayee As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' The four counters take the language defaults of 0 and 0.0 for each new report instance.
    ''' Nothing in this class resets them, so reusing an instance keeps the values left over from
    ''' the last run.
    ''' </summary>
    Private _rowCount As Integer
    Private _runningTotal As Double
    Private _currentRow As Integer
    Private _resourceKey As Integer
    ''' <summary>
    ''' The copy count is read once per instance, during construction and before InitializeComponent
    ''' runs. A later change to AppSetting.rowReportTemplate therefore does not reach a report that
    ''' already exists. If the conversion throws, the whole constructor fails and no report is
    ''' created.
    ''' </summary>
    Private _recordCount As Integer = Convert.ToInt32(AppSetting.rowReportTemplate.NumberOfCopy)

    ''' <summary>
    ''' Visual Basic requires MyBase.New to be the first statement. The field initializers,
    ''' including the copy count, run right after it, so they are already set when
    ''' InitializeComponent builds the layout.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " ActiveReports Designer generated code "

    ''' <summary>
    ''' This is the standard dispose pattern. disposing is True for an explicit Dispose call, and
    ''' only that path should release managed objects inside the If. It is False during
    ''' finalization, when other managed objects may already be gone.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' The base call runs whether disposing is True or False, so the report's own resources are
        ' released on both paths. Any cleanup added to the If must stay above this call.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
