' Declares the sections and controls of a receipt report built on the ActiveReports ActiveReport
' base class. It has a page header, a detail section and a page footer, plus text boxes, labels
' and pictures for seller, customer, line item, total and remark values. The constructor runs the
' base report setup first and then calls BuildReportLayout, so that call runs against an already
' constructed report. Because the class is partial, its other parts can use these fields directly.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptForm5Layer
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The sections are private and declared WithEvents, so only this class can reach them, and it
    ''' can handle their events through Handles clauses.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' The controls are Friend rather than Private, so other code in the same assembly can read or
    ''' set their values and properties. Declaring them WithEvents lets Handles clauses in this
    ''' class respond to their events.
    ''' </summary>
    Friend WithEvents txtTaxIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents imgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtAmountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPriceBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItemBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQtyBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhoneBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerNameBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerAddressBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDateDueBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDateBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSumDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetTotalBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSpecialDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncomeBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerTaxIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBusinessNameBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtCustomerIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarkBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblCustomerId As DataDynamics.ActiveReports.Label
    Friend WithEvents label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtConditionBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReferenceDocBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtProductIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscountBox As DataDynamics.ActiveReports.TextBox

    Private _recordIndex As Integer
    Private _runningTotal As Double
    Private _pageCount As Integer

    Private Shared _instanceCount As Integer

    ''' <summary>
    ''' Visual Basic requires MyBase.New to be the first statement, so BuildReportLayout always runs
    ''' after the base report has been constructed.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        BuildReportLayout()
    End Sub

    ''' <summary>
    ''' Adds no cleanup of its own and passes the disposing flag unchanged to the base report.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

End Class
