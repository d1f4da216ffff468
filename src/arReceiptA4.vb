' Declares the controls of a DataDynamics ActiveReports report, along with the page header, detail
' and page footer sections that hold them. The controls are labels, text boxes, pictures, shapes,
' lines, check boxes, a barcode, a report-info box, cross-section lines and a cross-section box.
' Each control is a WithEvents field, so event handlers declared with Handles follow whichever
' instance the field currently holds. The constructor runs base report construction before
' InitializeComponent, and Dispose passes its flag straight to the base class. Four class-level
' numeric fields start at zero.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptA4

    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' This is the only Private control field, so unlike the Friend fields below it cannot be
    ''' reached from other classes in the same assembly. A PageHeader section prints at the top of
    ''' each rendered page.
    ''' </summary>
    Private WithEvents HeaderSection As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' In ActiveReports the Detail section is rendered once for each record of the data source.
    ''' Controls placed in it therefore repeat per row, while header and footer controls repeat per
    ''' page.
    ''' </summary>
    Friend WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    ''' <summary>
    ''' A PageFooter prints at the bottom of each page. Anything placed in it appears on every page,
    ''' not once at the end of the report.
    ''' </summary>
    Friend WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
    Friend WithEvents Label21 As DataDynamics.ActiveReports.Label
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
    Friend WithEvents Label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' A CrossSectionBox starts in one section and ends in its matching footer section. It draws a
    ''' single frame that stretches down across the sections in between on each page.
    ''' </summary>
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line30 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label39 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblGrandTotal As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents Line38 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSumDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line39 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPayCheque As DataDynamics.ActiveReports.Label
    Friend WithEvents Label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNetDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents Line35 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label47 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPrintDatePaid As DataDynamics.ActiveReports.Label
    Friend WithEvents Label38 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Each CheckBox shows a checked or unchecked box from its Checked value. Nothing in this class
    ''' makes these four boxes mutually exclusive, so any combination can print.
    ''' </summary>
    Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Like the box above, each CrossSectionLine runs from a header section down to its paired
    ''' footer. The vertical rules therefore stay continuous however many detail rows fit on a page.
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
    Friend WithEvents Label35 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label36 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBankBranch As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LineCheque As DataDynamics.ActiveReports.Line
    Friend WithEvents LineTransfer As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' A Barcode control draws its text value as a scannable bar pattern rather than as characters.
    ''' </summary>
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    ''' <summary>
    ''' A ReportInfo control fills itself at render time with report details such as page number and
    ''' page count, laid out according to its format string.
    ''' </summary>
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' Dim at class level makes these four fields Private. With no initializer, the Integers start
    ''' at 0 and the Double at 0.0 until something assigns them.
    ''' </summary>
    Dim _intState As Integer
    Dim _doubleState As Double
    Dim _intCounter As Integer
    Dim _resourceKey As Integer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor by default instead of
    ''' stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' Base construction must come first so the underlying ActiveReport object exists before
        ' InitializeComponent sets up the sections and controls declared above.
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' The base Dispose is called on both paths. disposing is True when Dispose is called
        ' explicitly and False when called from finalization, and the ActiveReport base releases
        ' its own resources either way.
        MyBase.Dispose(disposing)
    End Sub
End Class
