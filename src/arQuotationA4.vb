' Defines the designer-side half of an A4 quotation report built on ActiveReports: a page header,
' a detail band and a page footer, plus the labels, text boxes, pictures, lines, a barcode and
' cross-section controls placed in them. Company and customer details, the document's dates and
' identifiers, per-item values, and the totals and remarks each have their own control. The
' constructor runs InitializeComponent, which must happen before any control is read or changed.
' Three counters keep per-instance state beside the controls.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arQuotationA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The three sections are WithEvents, so handlers declared with Handles on them can react to
    ''' the report engine's section events, such as formatting each band before it prints; they are
    ''' Private, so only this class can reach them.
    ''' </summary>
    Private WithEvents ReportPageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents ReportDetail As DataDynamics.ActiveReports.Detail
    Private WithEvents ReportPageFooter As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' Controls are Friend, so code elsewhere in the same assembly can set their values before the
    ''' report runs, not just this class.
    ''' </summary>
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Each of these per-item fields belongs to one column of a single quotation line, and each
    ''' field prints once for every data row.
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
    Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDateQuotation As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Friend WithEvents txtQuotationID As DataDynamics.ActiveReports.TextBox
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
    ''' Cross-section controls are drawn from the section they start in to the one they end in, so
    ''' they can frame and divide the item columns down the whole page, however many detail rows it
    ''' holds.
    ''' </summary>
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    ''' <summary>
    ''' These totals fields hold the figures that close the quotation: summed and special discounts,
    ''' net and grand totals, tax, the amount in words, remarks and conditions.
    ''' </summary>
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line28 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents Label35 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' A ReportInfo control gets its text from the report engine, such as page numbers, and not
    ''' from data the caller supplies.
    ''' </summary>
    Friend WithEvents pageNoReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents txtDateDeliver As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDateDeliver As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label43 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblBidderName As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPrintDateQuotation As DataDynamics.ActiveReports.Label
    Friend WithEvents Label36 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtContactPerson As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSubject As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picBidder As DataDynamics.ActiveReports.Picture
    ''' <summary>
    ''' The barcode control encodes the value set on it.
    ''' </summary>
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' These three counters are plain fields on each report instance, so every new report starts
    ''' them at zero (0 and 0.0) and two reports never share them.
    ''' </summary>
    Dim _pageNumber As Integer
    Dim _printedHeight As Double
    Dim _itemCounter As Integer

    ''' <summary>
    ''' WithEvents fields hold Nothing until assigned, so InitializeComponent has to run here, after
    ''' the base ActiveReport is built, before any caller or handler touches a control.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' In the standard .NET dispose pattern, disposing is True only on an explicit Dispose call and
    ''' False during finalization, when managed objects must not be touched.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' Passing the call on to the base ActiveReport lets it free its own resources; without
        ' this call they would stay held after the report is disposed.
        MyBase.Dispose(disposing)
    End Sub
End Class
