' A receipt report built on the ActiveReports engine. Its constructor reads a rounding setting
' from the shared gdGlobal instance and then calls InitializeFormState, which its comment marks as
' required for designer support. The page header, detail and page footer sections hold text boxes,
' labels, pictures, check boxes, lines, shapes, a report-info control and a barcode. Each is
' declared Friend WithEvents, so code in the same assembly can fill them and handlers can attach
' to their events. Of the four private fields, this code assigns only _formatCode.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arReceiptA403
    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' Integer field that starts at 0. Nothing in this part of the class assigns it, so any read
    ''' before another assignment returns 0.
    ''' </summary>
    Private _currentRecordIndex As Integer
    ''' <summary>
    ''' Double field that starts at 0.0. Summing amounts in a Double is inexact: adding 0.1 and 0.2
    ''' gives 0.30000000000000004, not 0.3, so a total taken from it shows stray digits unless it is
    ''' rounded first.
    ''' </summary>
    Private _runningTotal As Double
    ''' <summary>
    ''' Integer counter that starts at 0. This part of the class does not change it.
    ''' </summary>
    Private _rowCount As Integer
    ''' <summary>
    ''' Holds the value read from SettingInvoice.gnRound in the constructor. It is stored in an
    ''' Integer, so a change to the global setting after construction does not reach a report
    ''' already built, unless code elsewhere assigns this field again.
    ''' </summary>
    Private _formatCode As Integer
    ''' <summary>
    ''' The order of steps matters. The base report is set up first, then the rounding setting is
    ''' read, and InitializeFormState runs last, so any code it runs already sees _formatCode filled
    ''' in.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' A report can only be built once gdGlobal.Instance and its SettingInvoice are reachable.
        ' If either is Nothing, this line throws a NullReferenceException and the report is never
        ' created.
        _formatCode = gdGlobal.Instance.SettingInvoice.gnRound
        '
        ' Required for DataDynamics ActiveReports Designer support
        '
        InitializeFormState()

    End Sub

#Region "ActiveReports Designer generated code"
    ''' <summary>
    ''' ActiveReports repeats the page header and page footer on every printed page. It repeats the
    ''' detail section once for each data record, so a receipt with 12 item rows prints the detail
    ''' section 12 times.
    ''' </summary>
    Friend WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Friend WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Friend WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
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
    ''' ActiveReports cross-section controls start in the page header and end in the page footer.
    ''' They stretch through however many detail rows fall between them, so the borders they draw
    ''' stay unbroken on each page whatever the row count.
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
    ''' Payment-method check boxes. Cash, cheque and transfer are declared here and a credit card
    ''' box further down, so code that marks a payment method has four boxes to set or clear.
    ''' </summary>
    Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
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
    ''' ReportInfo control. ActiveReports fills it at run time from the report's own state, such as
    ''' the page number, rather than from the data source.
    ''' </summary>
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Picture controls for the authorized and payee areas. Like the logo picture above, each shows
    ''' whatever image is assigned to it in the layout or at run time.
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
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents Shape5 As DataDynamics.ActiveReports.Shape
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVat As DataDynamics.ActiveReports.Label
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label43 As DataDynamics.ActiveReports.Label
#End Region
End Class
