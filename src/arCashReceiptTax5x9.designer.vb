<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arCashReceiptTax5x9
    Inherits DataDynamics.ActiveReports.ActiveReport

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtBankBranch As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBank As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPrintDatePaid As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBankRef As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label39 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents Label36 As DataDynamics.ActiveReports.Label
    Friend WithEvents LineCheque As DataDynamics.ActiveReports.Line
    Friend WithEvents LineTransfer As DataDynamics.ActiveReports.Line
    Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label

    Private _fetchIndex As Integer
    Private _runningTotal As Double
    Private _lineCount As Integer
    Private Shared _instanceCount As Integer

End Class
