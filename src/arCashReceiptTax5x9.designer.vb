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


    Friend WithEvents lblCitizenName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCopies As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCustomer As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFees As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNonLienedPayments As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblPayments As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblPrepayments As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblPrincipal As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTaxCharged As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents ReceiptField01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField09 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookPage As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCopies As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTransNumber As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.txtReceiptNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtFee = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblCustomer = New DataDynamics.ActiveReports.Label()
        Me.lblTaxCharged = New DataDynamics.ActiveReports.CheckBox()
        Me.lblPrepayments = New DataDynamics.ActiveReports.CheckBox()
        Me.lblPayments = New DataDynamics.ActiveReports.CheckBox()
        Me.lblNonLienedPayments = New DataDynamics.ActiveReports.CheckBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.txtBookPage = New DataDynamics.ActiveReports.Picture()
        Me.txtTransNumber = New DataDynamics.ActiveReports.TextBox()
        Me.lblCitizenName = New DataDynamics.ActiveReports.Label()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.lblCopies = New DataDynamics.ActiveReports.Label()
        Me.txtCopies = New DataDynamics.ActiveReports.TextBox()
        Me.lblFees = New DataDynamics.ActiveReports.Label()
        Me.lblPrincipal = New DataDynamics.ActiveReports.Label()
        Me.ReceiptField01 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField02 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField03 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField04 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField05 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField06 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField07 = New DataDynamics.ActiveReports.TextBox()
        Me.BankTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.BankRefTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.BankBranchTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField08 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField09 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField10 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField11 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField12 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField13 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField14 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField15 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField16 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField17 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField18 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField19 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField20 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField21 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField22 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField23 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField24 = New DataDynamics.ActiveReports.TextBox()
        Me.ConditionTextBox = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtReceiptNo, Me.txtAmount, Me.txtTax, Me.txtNetAmount, Me.txtFee, Me.txtDiscount, Me.txtTotal, Me.txtAmountInWords, Me.txtComment, Me.lblCustomer, Me.lblTaxCharged, Me.lblPrepayments, Me.lblPayments, Me.lblNonLienedPayments, Me.txtRemarks, Me.txtBookPage, Me.txtTransNumber, Me.lblCitizenName, Me.txtReference, Me.lblCopies, Me.txtCopies, Me.lblFees, Me.lblPrincipal, Me.ReceiptField01, Me.ReceiptField02, Me.ReceiptField03, Me.ReceiptField04, Me.ReceiptField05, Me.ReceiptField06, Me.ReceiptField07, Me.BankTextBox, Me.BankRefTextBox, Me.BankBranchTextBox, Me.ReceiptField08, Me.ReceiptField09, Me.ReceiptField10, Me.ReceiptField11, Me.ReceiptField12, Me.ReceiptField13, Me.ReceiptField14, Me.ReceiptField15, Me.ReceiptField16, Me.ReceiptField17, Me.ReceiptField18, Me.ReceiptField19, Me.ReceiptField20, Me.ReceiptField21, Me.ReceiptField22, Me.ReceiptField23, Me.ReceiptField24, Me.ConditionTextBox})
        Me.PageHeader.Height = 3.74!
        Me.PageHeader.Name = "PageHeader"
        Me.txtReceiptNo.Name = "txtReceiptNo"
        Me.txtReceiptNo.Left = 0.00!
        Me.txtReceiptNo.Top = 0.00!
        Me.txtReceiptNo.Width = 2.40!
        Me.txtReceiptNo.Height = 0.2!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 2.50!
        Me.txtAmount.Top = 0.00!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Left = 5.00!
        Me.txtTax.Top = 0.00!
        Me.txtTax.Width = 2.40!
        Me.txtTax.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 0.00!
        Me.txtNetAmount.Top = 0.22!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtFee.Name = "txtFee"
        Me.txtFee.Left = 2.50!
        Me.txtFee.Top = 0.22!
        Me.txtFee.Width = 2.40!
        Me.txtFee.Height = 0.2!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 5.00!
        Me.txtDiscount.Top = 0.22!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 0.00!
        Me.txtTotal.Top = 0.44!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 2.50!
        Me.txtAmountInWords.Top = 0.44!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Left = 5.00!
        Me.txtComment.Top = 0.44!
        Me.txtComment.Width = 2.40!
        Me.txtComment.Height = 0.2!
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Left = 0.00!
        Me.lblCustomer.Top = 0.66!
        Me.lblCustomer.Width = 2.40!
        Me.lblCustomer.Height = 0.2!
        Me.lblTaxCharged.Name = "lblTaxCharged"
        Me.lblTaxCharged.Left = 2.50!
        Me.lblTaxCharged.Top = 0.66!
        Me.lblTaxCharged.Width = 2.40!
        Me.lblTaxCharged.Height = 0.2!
        Me.lblPrepayments.Name = "lblPrepayments"
        Me.lblPrepayments.Left = 5.00!
        Me.lblPrepayments.Top = 0.66!
        Me.lblPrepayments.Width = 2.40!
        Me.lblPrepayments.Height = 0.2!
        Me.lblPayments.Name = "lblPayments"
        Me.lblPayments.Left = 0.00!
        Me.lblPayments.Top = 0.88!
        Me.lblPayments.Width = 2.40!
        Me.lblPayments.Height = 0.2!
        Me.lblNonLienedPayments.Name = "lblNonLienedPayments"
        Me.lblNonLienedPayments.Left = 2.50!
        Me.lblNonLienedPayments.Top = 0.88!
        Me.lblNonLienedPayments.Width = 2.40!
        Me.lblNonLienedPayments.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 5.00!
        Me.txtRemarks.Top = 0.88!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.txtBookPage.Name = "txtBookPage"
        Me.txtBookPage.Left = 0.00!
        Me.txtBookPage.Top = 1.10!
        Me.txtBookPage.Width = 2.40!
        Me.txtBookPage.Height = 0.2!
        Me.txtTransNumber.Name = "txtTransNumber"
        Me.txtTransNumber.Left = 2.50!
        Me.txtTransNumber.Top = 1.10!
        Me.txtTransNumber.Width = 2.40!
        Me.txtTransNumber.Height = 0.2!
        Me.lblCitizenName.Name = "lblCitizenName"
        Me.lblCitizenName.Left = 5.00!
        Me.lblCitizenName.Top = 1.10!
        Me.lblCitizenName.Width = 2.40!
        Me.lblCitizenName.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 0.00!
        Me.txtReference.Top = 1.32!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.lblCopies.Name = "lblCopies"
        Me.lblCopies.Left = 2.50!
        Me.lblCopies.Top = 1.32!
        Me.lblCopies.Width = 2.40!
        Me.lblCopies.Height = 0.2!
        Me.txtCopies.Name = "txtCopies"
        Me.txtCopies.Left = 5.00!
        Me.txtCopies.Top = 1.32!
        Me.txtCopies.Width = 2.40!
        Me.txtCopies.Height = 0.2!
        Me.lblFees.Name = "lblFees"
        Me.lblFees.Left = 0.00!
        Me.lblFees.Top = 1.54!
        Me.lblFees.Width = 2.40!
        Me.lblFees.Height = 0.2!
        Me.lblPrincipal.Name = "lblPrincipal"
        Me.lblPrincipal.Left = 2.50!
        Me.lblPrincipal.Top = 1.54!
        Me.lblPrincipal.Width = 2.40!
        Me.lblPrincipal.Height = 0.2!
        Me.ReceiptField01.Name = "ReceiptField01"
        Me.ReceiptField01.Left = 5.00!
        Me.ReceiptField01.Top = 1.54!
        Me.ReceiptField01.Width = 2.40!
        Me.ReceiptField01.Height = 0.2!
        Me.ReceiptField02.Name = "ReceiptField02"
        Me.ReceiptField02.Left = 0.00!
        Me.ReceiptField02.Top = 1.76!
        Me.ReceiptField02.Width = 2.40!
        Me.ReceiptField02.Height = 0.2!
        Me.ReceiptField03.Name = "ReceiptField03"
        Me.ReceiptField03.Left = 2.50!
        Me.ReceiptField03.Top = 1.76!
        Me.ReceiptField03.Width = 2.40!
        Me.ReceiptField03.Height = 0.2!
        Me.ReceiptField04.Name = "ReceiptField04"
        Me.ReceiptField04.Left = 5.00!
        Me.ReceiptField04.Top = 1.76!
        Me.ReceiptField04.Width = 2.40!
        Me.ReceiptField04.Height = 0.2!
        Me.ReceiptField05.Name = "ReceiptField05"
        Me.ReceiptField05.Left = 0.00!
        Me.ReceiptField05.Top = 1.98!
        Me.ReceiptField05.Width = 2.40!
        Me.ReceiptField05.Height = 0.2!
        Me.ReceiptField06.Name = "ReceiptField06"
        Me.ReceiptField06.Left = 2.50!
        Me.ReceiptField06.Top = 1.98!
        Me.ReceiptField06.Width = 2.40!
        Me.ReceiptField06.Height = 0.2!
        Me.ReceiptField07.Name = "ReceiptField07"
        Me.ReceiptField07.Left = 5.00!
        Me.ReceiptField07.Top = 1.98!
        Me.ReceiptField07.Width = 2.40!
        Me.ReceiptField07.Height = 0.2!
        Me.BankTextBox.Name = "BankTextBox"
        Me.BankTextBox.Left = 0.00!
        Me.BankTextBox.Top = 2.20!
        Me.BankTextBox.Width = 2.40!
        Me.BankTextBox.Height = 0.2!
        Me.BankRefTextBox.Name = "BankRefTextBox"
        Me.BankRefTextBox.Left = 2.50!
        Me.BankRefTextBox.Top = 2.20!
        Me.BankRefTextBox.Width = 2.40!
        Me.BankRefTextBox.Height = 0.2!
        Me.BankBranchTextBox.Name = "BankBranchTextBox"
        Me.BankBranchTextBox.Left = 5.00!
        Me.BankBranchTextBox.Top = 2.20!
        Me.BankBranchTextBox.Width = 2.40!
        Me.BankBranchTextBox.Height = 0.2!
        Me.ReceiptField08.Name = "ReceiptField08"
        Me.ReceiptField08.Left = 0.00!
        Me.ReceiptField08.Top = 2.42!
        Me.ReceiptField08.Width = 2.40!
        Me.ReceiptField08.Height = 0.2!
        Me.ReceiptField09.Name = "ReceiptField09"
        Me.ReceiptField09.Left = 2.50!
        Me.ReceiptField09.Top = 2.42!
        Me.ReceiptField09.Width = 2.40!
        Me.ReceiptField09.Height = 0.2!
        Me.ReceiptField10.Name = "ReceiptField10"
        Me.ReceiptField10.Left = 5.00!
        Me.ReceiptField10.Top = 2.42!
        Me.ReceiptField10.Width = 2.40!
        Me.ReceiptField10.Height = 0.2!
        Me.ReceiptField11.Name = "ReceiptField11"
        Me.ReceiptField11.Left = 0.00!
        Me.ReceiptField11.Top = 2.64!
        Me.ReceiptField11.Width = 2.40!
        Me.ReceiptField11.Height = 0.2!
        Me.ReceiptField12.Name = "ReceiptField12"
        Me.ReceiptField12.Left = 2.50!
        Me.ReceiptField12.Top = 2.64!
        Me.ReceiptField12.Width = 2.40!
        Me.ReceiptField12.Height = 0.2!
        Me.ReceiptField13.Name = "ReceiptField13"
        Me.ReceiptField13.Left = 5.00!
        Me.ReceiptField13.Top = 2.64!
        Me.ReceiptField13.Width = 2.40!
        Me.ReceiptField13.Height = 0.2!
        Me.ReceiptField14.Name = "ReceiptField14"
        Me.ReceiptField14.Left = 0.00!
        Me.ReceiptField14.Top = 2.86!
        Me.ReceiptField14.Width = 2.40!
        Me.ReceiptField14.Height = 0.2!
        Me.ReceiptField15.Name = "ReceiptField15"
        Me.ReceiptField15.Left = 2.50!
        Me.ReceiptField15.Top = 2.86!
        Me.ReceiptField15.Width = 2.40!
        Me.ReceiptField15.Height = 0.2!
        Me.ReceiptField16.Name = "ReceiptField16"
        Me.ReceiptField16.Left = 5.00!
        Me.ReceiptField16.Top = 2.86!
        Me.ReceiptField16.Width = 2.40!
        Me.ReceiptField16.Height = 0.2!
        Me.ReceiptField17.Name = "ReceiptField17"
        Me.ReceiptField17.Left = 0.00!
        Me.ReceiptField17.Top = 3.08!
        Me.ReceiptField17.Width = 2.40!
        Me.ReceiptField17.Height = 0.2!
        Me.ReceiptField18.Name = "ReceiptField18"
        Me.ReceiptField18.Left = 2.50!
        Me.ReceiptField18.Top = 3.08!
        Me.ReceiptField18.Width = 2.40!
        Me.ReceiptField18.Height = 0.2!
        Me.ReceiptField19.Name = "ReceiptField19"
        Me.ReceiptField19.Left = 5.00!
        Me.ReceiptField19.Top = 3.08!
        Me.ReceiptField19.Width = 2.40!
        Me.ReceiptField19.Height = 0.2!
        Me.ReceiptField20.Name = "ReceiptField20"
        Me.ReceiptField20.Left = 0.00!
        Me.ReceiptField20.Top = 3.30!
        Me.ReceiptField20.Width = 2.40!
        Me.ReceiptField20.Height = 0.2!
        Me.ReceiptField21.Name = "ReceiptField21"
        Me.ReceiptField21.Left = 2.50!
        Me.ReceiptField21.Top = 3.30!
        Me.ReceiptField21.Width = 2.40!
        Me.ReceiptField21.Height = 0.2!
        Me.ReceiptField22.Name = "ReceiptField22"
        Me.ReceiptField22.Left = 5.00!
        Me.ReceiptField22.Top = 3.30!
        Me.ReceiptField22.Width = 2.40!
        Me.ReceiptField22.Height = 0.2!
        Me.ReceiptField23.Name = "ReceiptField23"
        Me.ReceiptField23.Left = 0.00!
        Me.ReceiptField23.Top = 3.52!
        Me.ReceiptField23.Width = 2.40!
        Me.ReceiptField23.Height = 0.2!
        Me.ReceiptField24.Name = "ReceiptField24"
        Me.ReceiptField24.Left = 2.50!
        Me.ReceiptField24.Top = 3.52!
        Me.ReceiptField24.Width = 2.40!
        Me.ReceiptField24.Height = 0.2!
        Me.ConditionTextBox.Name = "ConditionTextBox"
        Me.ConditionTextBox.Left = 5.00!
        Me.ConditionTextBox.Top = 3.52!
        Me.ConditionTextBox.Width = 2.40!
        Me.ConditionTextBox.Height = 0.2!
        '
        'Detail
        '
        Me.Detail.Height = 0.25!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
    End Sub
End Class
