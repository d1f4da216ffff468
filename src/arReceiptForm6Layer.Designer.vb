<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arReceiptForm6Layer
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents TaxIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents AddressBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LogoPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents AmountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents DiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents PriceBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ItemBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents DescriptionBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents QuantityBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CustomerPhoneBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CustomerNameBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CustomerFaxBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents InvoiceIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReferenceDocBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CustomerAddressBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents DateDueBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents DateBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents BahtTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CustomerTaxIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents BusinessNameBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents BusinessTaxIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents AuthorizedPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents CustomerIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents PayeePicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents ConditionBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents SumDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents NetTotalBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents GrandTotalBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TaxIncomeBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents NetDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents SpecialDiscountBox As DataDynamics.ActiveReports.TextBox
    Private _pageIndex As Integer
    Private _discountRate As Double
    Private _rowCount As Integer
    Private Shared _instanceCount As Integer

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooterOption As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSubTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAfterDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVatAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picSignature As DataDynamics.ActiveReports.Picture
End Class
