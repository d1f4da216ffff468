' Declares the layout members and per-report state of an A4 invoice bill report built on the
' ActiveReports engine, as a designer-generated partial class derived from ActiveReport. The
' report is split into a page header, a detail section and a page footer. The labels, text boxes,
' lines, shapes, cross-section controls, barcode and page-number control declared here are the
' pieces those sections hold. New runs InitializeComponent as its only step, and the numeric
' fields start at zero for each new report instance.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arInvBillA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The three sections are Private, so only code inside this class reaches them; WithEvents lets
    ''' handlers in the class attach to their events through Handles clauses.
    ''' </summary>
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' Controls from here down are Friend rather than Private, so any code in the same assembly can
    ''' reach them directly, not only this class.
    ''' </summary>
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents imgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDateInvoice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents shape2 As DataDynamics.ActiveReports.Shape
    Friend WithEvents label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDateinvBill As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents shape3 As DataDynamics.ActiveReports.Shape
    Friend WithEvents txtInvBillId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCondition As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerId As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvBillId As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDateInvBill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents label3 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Cross-section controls are ActiveReports shapes that start in one section and end in
    ''' another, so they stretch as the sections between their ends grow on the page.
    ''' </summary>
    Friend WithEvents crossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents txtSumPaid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSumBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSumTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents crossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents label35 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBusinessTaxId As DataDynamics.ActiveReports.Label
    Friend WithEvents line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents barcodeInvoiceId As DataDynamics.ActiveReports.Barcode
    ''' <summary>
    ''' ReportInfo is the ActiveReports control that prints report-level information such as page
    ''' numbers, which the engine fills in when it renders rather than taking from a data field.
    ''' </summary>
    Friend WithEvents pageNoReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents crossSectionLine7 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents lblSumDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents line4 As DataDynamics.ActiveReports.Line

    ''' <summary>
    ''' Integer fields start at 0 for every new report object, so counting begins fresh with each
    ''' report instance.
    ''' </summary>
    Dim _fetchCount As Integer
    ''' <summary>
    ''' These Double amounts start at 0.0 per instance and are kept apart from the Integer counts
    ''' around them.
    ''' </summary>
    Dim _subtotalAmount As Double
    Dim _sumBalance As Double
    Dim _sumPaid As Double
    Dim _rowCount As Integer

    ''' <summary>
    ''' Because this field is Shared, one value is common to every instance in the process, and
    ''' unlike the fields above it is not reset when a new report is created.
    ''' </summary>
    Private Shared _instanceCount As Integer

    ''' <summary>
    ''' Any setup added here must come after InitializeComponent, so that the controls declared
    ''' above have been created before they are touched.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Overloads Overrides replaces the base Dispose(Boolean). Under the .NET dispose pattern,
    ''' disposing is True for an explicit Dispose call and False when reached from finalization.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As [Boolean])
        ' The disposing branch is empty, so the class releases nothing of its own beyond what the
        ' base report releases.
        If disposing Then
        End If
        ' The base call sits outside the If, so the ActiveReport base cleans up on both the
        ' explicit and the finalizer paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
