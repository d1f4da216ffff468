Partial Public Class arReceiptA403
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter

    Friend WithEvents lblChequeNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCurrency As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGstNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentMethod As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptRef As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRegNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSection1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSection2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSection3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSection4 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picStamp As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtAdjustment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountReceived As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChequeNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeposit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentMethod As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceivedFrom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSignNote As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFormState()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.lblChequeNo = New DataDynamics.ActiveReports.Label()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblCurrency = New DataDynamics.ActiveReports.Label()
        Me.lblGstNo = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentMethod = New DataDynamics.ActiveReports.Label()
        Me.lblPrintDate = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptDate = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptRef = New DataDynamics.ActiveReports.Label()
        Me.lblRegNo = New DataDynamics.ActiveReports.Label()
        Me.lblSection1 = New DataDynamics.ActiveReports.Label()
        Me.lblSection2 = New DataDynamics.ActiveReports.Label()
        Me.lblSection3 = New DataDynamics.ActiveReports.Label()
        Me.lblSection4 = New DataDynamics.ActiveReports.Label()
        Me.lblTitle = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.picStamp = New DataDynamics.ActiveReports.Picture()
        Me.txtAdjustment = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountReceived = New DataDynamics.ActiveReports.TextBox()
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox()
        Me.txtChequeNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeposit = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentMethod = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceivedFrom = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.txtSignNote = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDiscount, Me.lblChequeNo, Me.lblCompanyName, Me.lblCurrency, Me.lblGstNo, Me.lblPaymentMethod, Me.lblPrintDate, Me.lblReceiptDate, Me.lblReceiptRef, Me.lblRegNo, Me.lblSection1, Me.lblSection2, Me.lblSection3, Me.lblSection4, Me.lblTitle, Me.picLogo, Me.picStamp, Me.txtAdjustment, Me.txtAmountInWords, Me.txtAmountReceived, Me.txtBalance, Me.txtChequeNo, Me.txtDeposit, Me.txtInvoiceAmount, Me.txtNote, Me.txtPaymentMethod, Me.txtReceivedFrom, Me.txtReference, Me.txtRemarks, Me.txtSignNote})
        Me.PageHeader1.Height = 2.25!
        Me.PageHeader1.Name = "PageHeader1"
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.lblChequeNo.Name = "lblChequeNo"
        Me.lblChequeNo.Left = 2.50!
        Me.lblChequeNo.Top = 0.00!
        Me.lblChequeNo.Width = 2.40!
        Me.lblChequeNo.Height = 0.2!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Left = 5.00!
        Me.lblCompanyName.Top = 0.00!
        Me.lblCompanyName.Width = 2.40!
        Me.lblCompanyName.Height = 0.2!
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Left = 0.00!
        Me.lblCurrency.Top = 0.22!
        Me.lblCurrency.Width = 2.40!
        Me.lblCurrency.Height = 0.2!
        Me.lblGstNo.Name = "lblGstNo"
        Me.lblGstNo.Left = 2.50!
        Me.lblGstNo.Top = 0.22!
        Me.lblGstNo.Width = 2.40!
        Me.lblGstNo.Height = 0.2!
        Me.lblPaymentMethod.Name = "lblPaymentMethod"
        Me.lblPaymentMethod.Left = 5.00!
        Me.lblPaymentMethod.Top = 0.22!
        Me.lblPaymentMethod.Width = 2.40!
        Me.lblPaymentMethod.Height = 0.2!
        Me.lblPrintDate.Name = "lblPrintDate"
        Me.lblPrintDate.Left = 0.00!
        Me.lblPrintDate.Top = 0.44!
        Me.lblPrintDate.Width = 2.40!
        Me.lblPrintDate.Height = 0.2!
        Me.lblReceiptDate.Name = "lblReceiptDate"
        Me.lblReceiptDate.Left = 2.50!
        Me.lblReceiptDate.Top = 0.44!
        Me.lblReceiptDate.Width = 2.40!
        Me.lblReceiptDate.Height = 0.2!
        Me.lblReceiptRef.Name = "lblReceiptRef"
        Me.lblReceiptRef.Left = 5.00!
        Me.lblReceiptRef.Top = 0.44!
        Me.lblReceiptRef.Width = 2.40!
        Me.lblReceiptRef.Height = 0.2!
        Me.lblRegNo.Name = "lblRegNo"
        Me.lblRegNo.Left = 0.00!
        Me.lblRegNo.Top = 0.66!
        Me.lblRegNo.Width = 2.40!
        Me.lblRegNo.Height = 0.2!
        Me.lblSection1.Name = "lblSection1"
        Me.lblSection1.Left = 2.50!
        Me.lblSection1.Top = 0.66!
        Me.lblSection1.Width = 2.40!
        Me.lblSection1.Height = 0.2!
        Me.lblSection2.Name = "lblSection2"
        Me.lblSection2.Left = 5.00!
        Me.lblSection2.Top = 0.66!
        Me.lblSection2.Width = 2.40!
        Me.lblSection2.Height = 0.2!
        Me.lblSection3.Name = "lblSection3"
        Me.lblSection3.Left = 0.00!
        Me.lblSection3.Top = 0.88!
        Me.lblSection3.Width = 2.40!
        Me.lblSection3.Height = 0.2!
        Me.lblSection4.Name = "lblSection4"
        Me.lblSection4.Left = 2.50!
        Me.lblSection4.Top = 0.88!
        Me.lblSection4.Width = 2.40!
        Me.lblSection4.Height = 0.2!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Left = 5.00!
        Me.lblTitle.Top = 0.88!
        Me.lblTitle.Width = 2.40!
        Me.lblTitle.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 1.10!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.picStamp.Name = "picStamp"
        Me.picStamp.Left = 2.50!
        Me.picStamp.Top = 1.10!
        Me.picStamp.Width = 2.40!
        Me.picStamp.Height = 0.2!
        Me.txtAdjustment.Name = "txtAdjustment"
        Me.txtAdjustment.Left = 5.00!
        Me.txtAdjustment.Top = 1.10!
        Me.txtAdjustment.Width = 2.40!
        Me.txtAdjustment.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 0.00!
        Me.txtAmountInWords.Top = 1.32!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtAmountReceived.Name = "txtAmountReceived"
        Me.txtAmountReceived.Left = 2.50!
        Me.txtAmountReceived.Top = 1.32!
        Me.txtAmountReceived.Width = 2.40!
        Me.txtAmountReceived.Height = 0.2!
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Left = 5.00!
        Me.txtBalance.Top = 1.32!
        Me.txtBalance.Width = 2.40!
        Me.txtBalance.Height = 0.2!
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Left = 0.00!
        Me.txtChequeNo.Top = 1.54!
        Me.txtChequeNo.Width = 2.40!
        Me.txtChequeNo.Height = 0.2!
        Me.txtDeposit.Name = "txtDeposit"
        Me.txtDeposit.Left = 2.50!
        Me.txtDeposit.Top = 1.54!
        Me.txtDeposit.Width = 2.40!
        Me.txtDeposit.Height = 0.2!
        Me.txtInvoiceAmount.Name = "txtInvoiceAmount"
        Me.txtInvoiceAmount.Left = 5.00!
        Me.txtInvoiceAmount.Top = 1.54!
        Me.txtInvoiceAmount.Width = 2.40!
        Me.txtInvoiceAmount.Height = 0.2!
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Left = 0.00!
        Me.txtNote.Top = 1.76!
        Me.txtNote.Width = 2.40!
        Me.txtNote.Height = 0.2!
        Me.txtPaymentMethod.Name = "txtPaymentMethod"
        Me.txtPaymentMethod.Left = 2.50!
        Me.txtPaymentMethod.Top = 1.76!
        Me.txtPaymentMethod.Width = 2.40!
        Me.txtPaymentMethod.Height = 0.2!
        Me.txtReceivedFrom.Name = "txtReceivedFrom"
        Me.txtReceivedFrom.Left = 5.00!
        Me.txtReceivedFrom.Top = 1.76!
        Me.txtReceivedFrom.Width = 2.40!
        Me.txtReceivedFrom.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 0.00!
        Me.txtReference.Top = 1.98!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 2.50!
        Me.txtRemarks.Top = 1.98!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.txtSignNote.Name = "txtSignNote"
        Me.txtSignNote.Left = 5.00!
        Me.txtSignNote.Top = 1.98!
        Me.txtSignNote.Width = 2.40!
        Me.txtSignNote.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Height = 0.25!
        Me.Detail1.Name = "Detail1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
