' Declares a report built on the ActiveReports engine: a page header, a detail section and a page
' footer, plus the labels, text boxes, check boxes, lines, cross-section lines, a shape and a
' picture laid out on them. Each control is held in a WithEvents field, so methods of this class
' can react to its events through Handles clauses. The constructor sets up the base report and
' then calls InitializeComponent. Dispose hands cleanup to the base report. Three per-report
' values and one value shared by all reports are declared, and each starts at zero.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arCashReceiptTaxA5
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The sections are Private, so only this class can reach them. WithEvents lets this class
    ''' handle the events of a section, such as its formatting, through Handles clauses.
    ''' </summary>
    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' The controls are Friend, so other code in the same assembly can set their text, checked
    ''' state or visibility. Each control is a field, so it stays reachable for as long as the
    ''' report instance lives.
    ''' </summary>
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents imgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents label3 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' In ActiveReports, cross-section boxes and lines run from a header section down to its
    ''' matching footer. This draws borders and column rules that continue past however many detail
    ''' rows are printed.
    ''' </summary>
    Friend WithEvents crossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents line34 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents label39 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents line35 As DataDynamics.ActiveReports.Line
    Friend WithEvents label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPrintDatePaid As DataDynamics.ActiveReports.Label
    Friend WithEvents label38 As DataDynamics.ActiveReports.Label
    Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents crossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents lineTransfer As DataDynamics.ActiveReports.Line
    Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' Integer and Double fields default to 0, so every new report instance starts with a page
    ''' count, a running total and a row count of zero. The running total is a Double, so adding up
    ''' amounts carries binary floating-point rounding.
    ''' </summary>
    Dim _pageCount As Integer
    Dim _runningTotal As Double

    Dim _rowCount As Integer

    ''' <summary>
    ''' The field is Shared, so all instances of this class in the process hold one value between
    ''' them rather than one per report.
    ''' </summary>
    Private Shared _instanceCount As Integer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base ActiveReport is constructed first, so InitializeComponent works on a report
        ' that is already set up.
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True when Dispose is called explicitly and False when the call comes from a
    ''' finalizer. Managed objects may be released only in the True case, and the base call below
    ''' runs in both cases so the report's own resources are freed.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then

        End If

        MyBase.Dispose(disposing)
    End Sub

End Class
