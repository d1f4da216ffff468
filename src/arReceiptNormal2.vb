' Declares the designer half of a partial ActiveReports report class, holding its page header,
' detail and page footer sections plus the text boxes, labels, lines, pictures, one shape and one
' barcode. Construction runs the base report constructor and then InitializeComponent. The
' WithEvents declarations let Handles clauses in this class attach to events of these sections and
' controls. Three private fields hold page, amount and row counters for each report instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptNormal2
    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' These three fields are per-instance state that start at zero because VB default-initializes
    ''' Integer and Double fields. A report object reused for a second run keeps the values they
    ''' last held unless something resets them.
    ''' </summary>
    Dim _currentPage As Integer
    Dim _amountTotal As Double
    Dim _rowIndex As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The override only forwards the disposing flag to the base report, so releasing resources is
    ''' left entirely to the base class.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The sections are Private, so only this class can reach them. Being WithEvents, they can
    ''' still be bound by Handles clauses, and assigning a new object to one of these fields moves
    ''' its handlers to that object.
    ''' </summary>
    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter

    ''' <summary>
    ''' The controls are Friend, so other code in the same assembly can set their values directly.
    ''' Like the sections, each control field carries its Handles bindings along when it is
    ''' reassigned.
    ''' </summary>
    Friend WithEvents BusinessNameBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TaxIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents AddressBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LogoImage As DataDynamics.ActiveReports.Picture
    Friend WithEvents HeaderThaiLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents AmountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents DiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents PriceBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ItemBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents DescriptionBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents QuantityBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents UnitBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TelLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents DateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents CustomerNameBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents InvoiceIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EmployeeBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CustomerAddressBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CustomerIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents EmployeeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents InvoiceIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents DateBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents CustomerIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents BahtTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents PrintDateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents Line38 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents RemarkBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line39 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label47 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents CustomerTaxIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents BusinessTaxIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents InvoiceBarcode As DataDynamics.ActiveReports.Barcode
    Friend WithEvents PayeeNameLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents ReferenceDocBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents InvoiceHeaderLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents PayeePicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents TaxIncomeBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents NetDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents NetTotalBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents GrandTotalBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents SumDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents SpecialDiscountBox As DataDynamics.ActiveReports.TextBox
End Class
