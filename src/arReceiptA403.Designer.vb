Partial Public Class arReceiptA403
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter

    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCurrency As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGstNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptRef As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRegNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picStamp As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtAdjustment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountReceived As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeposit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNote As DataDynamics.ActiveReports.TextBox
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
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblCurrency = New DataDynamics.ActiveReports.Label()
        Me.lblGstNo = New DataDynamics.ActiveReports.Label()
        Me.lblPrintDate = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptDate = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptRef = New DataDynamics.ActiveReports.Label()
        Me.lblRegNo = New DataDynamics.ActiveReports.Label()
        Me.lblTitle = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.picStamp = New DataDynamics.ActiveReports.Picture()
        Me.txtAdjustment = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountReceived = New DataDynamics.ActiveReports.TextBox()
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeposit = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceivedFrom = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.txtSignNote = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDiscount, Me.lblCompanyName, Me.lblCurrency, Me.lblGstNo, Me.lblPrintDate, Me.lblReceiptDate, Me.lblReceiptRef, Me.lblRegNo, Me.lblTitle, Me.picLogo, Me.picStamp, Me.txtAdjustment, Me.txtAmountInWords, Me.txtAmountReceived, Me.txtBalance, Me.txtDeposit, Me.txtInvoiceAmount, Me.txtNote, Me.txtReceivedFrom, Me.txtReference, Me.txtRemarks, Me.txtSignNote})
        Me.PageHeader1.Height = 1.81!
        Me.PageHeader1.Name = "PageHeader1"
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Left = 2.50!
        Me.lblCompanyName.Top = 0.00!
        Me.lblCompanyName.Width = 2.40!
        Me.lblCompanyName.Height = 0.2!
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Left = 5.00!
        Me.lblCurrency.Top = 0.00!
        Me.lblCurrency.Width = 2.40!
        Me.lblCurrency.Height = 0.2!
        Me.lblGstNo.Name = "lblGstNo"
        Me.lblGstNo.Left = 0.00!
        Me.lblGstNo.Top = 0.22!
        Me.lblGstNo.Width = 2.40!
        Me.lblGstNo.Height = 0.2!
        Me.lblPrintDate.Name = "lblPrintDate"
        Me.lblPrintDate.Left = 2.50!
        Me.lblPrintDate.Top = 0.22!
        Me.lblPrintDate.Width = 2.40!
        Me.lblPrintDate.Height = 0.2!
        Me.lblReceiptDate.Name = "lblReceiptDate"
        Me.lblReceiptDate.Left = 5.00!
        Me.lblReceiptDate.Top = 0.22!
        Me.lblReceiptDate.Width = 2.40!
        Me.lblReceiptDate.Height = 0.2!
        Me.lblReceiptRef.Name = "lblReceiptRef"
        Me.lblReceiptRef.Left = 0.00!
        Me.lblReceiptRef.Top = 0.44!
        Me.lblReceiptRef.Width = 2.40!
        Me.lblReceiptRef.Height = 0.2!
        Me.lblRegNo.Name = "lblRegNo"
        Me.lblRegNo.Left = 2.50!
        Me.lblRegNo.Top = 0.44!
        Me.lblRegNo.Width = 2.40!
        Me.lblRegNo.Height = 0.2!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Left = 5.00!
        Me.lblTitle.Top = 0.44!
        Me.lblTitle.Width = 2.40!
        Me.lblTitle.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 0.66!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.picStamp.Name = "picStamp"
        Me.picStamp.Left = 2.50!
        Me.picStamp.Top = 0.66!
        Me.picStamp.Width = 2.40!
        Me.picStamp.Height = 0.2!
        Me.txtAdjustment.Name = "txtAdjustment"
        Me.txtAdjustment.Left = 5.00!
        Me.txtAdjustment.Top = 0.66!
        Me.txtAdjustment.Width = 2.40!
        Me.txtAdjustment.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 0.00!
        Me.txtAmountInWords.Top = 0.88!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtAmountReceived.Name = "txtAmountReceived"
        Me.txtAmountReceived.Left = 2.50!
        Me.txtAmountReceived.Top = 0.88!
        Me.txtAmountReceived.Width = 2.40!
        Me.txtAmountReceived.Height = 0.2!
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Left = 5.00!
        Me.txtBalance.Top = 0.88!
        Me.txtBalance.Width = 2.40!
        Me.txtBalance.Height = 0.2!
        Me.txtDeposit.Name = "txtDeposit"
        Me.txtDeposit.Left = 0.00!
        Me.txtDeposit.Top = 1.10!
        Me.txtDeposit.Width = 2.40!
        Me.txtDeposit.Height = 0.2!
        Me.txtInvoiceAmount.Name = "txtInvoiceAmount"
        Me.txtInvoiceAmount.Left = 2.50!
        Me.txtInvoiceAmount.Top = 1.10!
        Me.txtInvoiceAmount.Width = 2.40!
        Me.txtInvoiceAmount.Height = 0.2!
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Left = 5.00!
        Me.txtNote.Top = 1.10!
        Me.txtNote.Width = 2.40!
        Me.txtNote.Height = 0.2!
        Me.txtReceivedFrom.Name = "txtReceivedFrom"
        Me.txtReceivedFrom.Left = 0.00!
        Me.txtReceivedFrom.Top = 1.32!
        Me.txtReceivedFrom.Width = 2.40!
        Me.txtReceivedFrom.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 2.50!
        Me.txtReference.Top = 1.32!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 5.00!
        Me.txtRemarks.Top = 1.32!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.txtSignNote.Name = "txtSignNote"
        Me.txtSignNote.Left = 0.00!
        Me.txtSignNote.Top = 1.54!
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
