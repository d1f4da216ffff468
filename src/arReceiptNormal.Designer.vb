Partial Public Class arReceiptNormal
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents ReceiptTextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptPicture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptLabel01 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel02 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel03 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel04 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel05 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel06 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel07 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel08 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel09 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel10 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel11 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel12 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel13 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel14 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel15 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel16 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel17 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel18 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel19 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel20 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel21 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel22 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel23 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel24 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel25 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel26 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine01 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptTextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel27 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine02 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel28 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine03 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLine04 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel29 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel30 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel31 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel32 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine05 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel33 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel34 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine06 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptBarcode01 As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReceiptLine07 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel35 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyFooter As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerSignature As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPayer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblNotes As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPurpose As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentDetails As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtCompanyDetails As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPage As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCaption As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailSection = New DataDynamics.ActiveReports.Detail()
        Me.PageFooterSection = New DataDynamics.ActiveReports.PageFooter()
        Me.lblDate = New DataDynamics.ActiveReports.Label()
        Me.txtDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyFooter = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerSignature = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtPayer = New DataDynamics.ActiveReports.TextBox()
        Me.lblNotes = New DataDynamics.ActiveReports.Label()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtPurpose = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentDetails = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtCompanyDetails = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtNote = New DataDynamics.ActiveReports.TextBox()
        Me.lblCaption = New DataDynamics.ActiveReports.Label()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtPage = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtRate = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxRate = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeaderSection
        '
        Me.PageHeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblDate, Me.txtDate, Me.txtCompanyName, Me.txtCompanyAddress, Me.txtCompanyFooter, Me.txtCustomerName, Me.txtCustomerSignature, Me.txtReceiptNumber, Me.txtPayer, Me.lblNotes, Me.txtNotes, Me.txtPurpose, Me.txtPaymentDetails, Me.picLogo, Me.txtCompanyDetails, Me.txtTotal, Me.txtAmountInWords, Me.txtNote, Me.lblCaption})
        Me.PageHeaderSection.Height = 1.75!
        Me.PageHeaderSection.Name = "PageHeaderSection"
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Left = 0.00!
        Me.lblDate.Top = 0.00!
        Me.lblDate.Width = 2.40!
        Me.lblDate.Height = 0.20!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Left = 2.50!
        Me.txtDate.Top = 0.00!
        Me.txtDate.Width = 2.40!
        Me.txtDate.Height = 0.20!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 5.00!
        Me.txtCompanyName.Top = 0.00!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.20!
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.Left = 0.00!
        Me.txtCompanyAddress.Top = 0.25!
        Me.txtCompanyAddress.Width = 2.40!
        Me.txtCompanyAddress.Height = 0.20!
        Me.txtCompanyFooter.Name = "txtCompanyFooter"
        Me.txtCompanyFooter.Left = 2.50!
        Me.txtCompanyFooter.Top = 0.25!
        Me.txtCompanyFooter.Width = 2.40!
        Me.txtCompanyFooter.Height = 0.20!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 5.00!
        Me.txtCustomerName.Top = 0.25!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.20!
        Me.txtCustomerSignature.Name = "txtCustomerSignature"
        Me.txtCustomerSignature.Left = 0.00!
        Me.txtCustomerSignature.Top = 0.50!
        Me.txtCustomerSignature.Width = 2.40!
        Me.txtCustomerSignature.Height = 0.20!
        Me.txtReceiptNumber.Name = "txtReceiptNumber"
        Me.txtReceiptNumber.Left = 2.50!
        Me.txtReceiptNumber.Top = 0.50!
        Me.txtReceiptNumber.Width = 2.40!
        Me.txtReceiptNumber.Height = 0.20!
        Me.txtPayer.Name = "txtPayer"
        Me.txtPayer.Left = 5.00!
        Me.txtPayer.Top = 0.50!
        Me.txtPayer.Width = 2.40!
        Me.txtPayer.Height = 0.20!
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Left = 0.00!
        Me.lblNotes.Top = 0.75!
        Me.lblNotes.Width = 2.40!
        Me.lblNotes.Height = 0.20!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Left = 2.50!
        Me.txtNotes.Top = 0.75!
        Me.txtNotes.Width = 2.40!
        Me.txtNotes.Height = 0.20!
        Me.txtPurpose.Name = "txtPurpose"
        Me.txtPurpose.Left = 5.00!
        Me.txtPurpose.Top = 0.75!
        Me.txtPurpose.Width = 2.40!
        Me.txtPurpose.Height = 0.20!
        Me.txtPaymentDetails.Name = "txtPaymentDetails"
        Me.txtPaymentDetails.Left = 0.00!
        Me.txtPaymentDetails.Top = 1.00!
        Me.txtPaymentDetails.Width = 2.40!
        Me.txtPaymentDetails.Height = 0.20!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 2.50!
        Me.picLogo.Top = 1.00!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.20!
        Me.txtCompanyDetails.Name = "txtCompanyDetails"
        Me.txtCompanyDetails.Left = 5.00!
        Me.txtCompanyDetails.Top = 1.00!
        Me.txtCompanyDetails.Width = 2.40!
        Me.txtCompanyDetails.Height = 0.20!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 0.00!
        Me.txtTotal.Top = 1.25!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.20!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 2.50!
        Me.txtAmountInWords.Top = 1.25!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.20!
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Left = 5.00!
        Me.txtNote.Top = 1.25!
        Me.txtNote.Width = 2.40!
        Me.txtNote.Height = 0.20!
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Left = 0.00!
        Me.lblCaption.Top = 1.50!
        Me.lblCaption.Width = 2.40!
        Me.lblCaption.Height = 0.20!
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAmount, Me.txtUnit, Me.txtPage, Me.txtDescription, Me.txtQuantity, Me.txtRate, Me.txtTaxRate})
        Me.DetailSection.Height = 0.75!
        Me.DetailSection.Name = "DetailSection"
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 0.00!
        Me.txtAmount.Top = 0.00!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.20!
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 2.50!
        Me.txtUnit.Top = 0.00!
        Me.txtUnit.Width = 2.40!
        Me.txtUnit.Height = 0.20!
        Me.txtPage.Name = "txtPage"
        Me.txtPage.Left = 5.00!
        Me.txtPage.Top = 0.00!
        Me.txtPage.Width = 2.40!
        Me.txtPage.Height = 0.20!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 0.00!
        Me.txtDescription.Top = 0.25!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.20!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 2.50!
        Me.txtQuantity.Top = 0.25!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.20!
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Left = 5.00!
        Me.txtRate.Top = 0.25!
        Me.txtRate.Width = 2.40!
        Me.txtRate.Height = 0.20!
        Me.txtTaxRate.Name = "txtTaxRate"
        Me.txtTaxRate.Left = 0.00!
        Me.txtTaxRate.Top = 0.50!
        Me.txtTaxRate.Width = 2.40!
        Me.txtTaxRate.Height = 0.20!
        '
        'PageFooterSection
        '
        Me.PageFooterSection.Height = 0.25!
        Me.PageFooterSection.Name = "PageFooterSection"
        Me.txtCustomerInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptTitle = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeaderSection: the controls that the code fills
        '
        Me.PageHeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCustomerInfo, Me.txtReceiptTitle})
        Me.PageHeaderSection.Height = 2.00!
        Me.txtCustomerInfo.Name = "txtCustomerInfo"
        Me.txtCustomerInfo.Left = 0.00!
        Me.txtCustomerInfo.Top = 1.75!
        Me.txtCustomerInfo.Width = 2.40!
        Me.txtCustomerInfo.Height = 0.20!
        Me.txtReceiptTitle.Name = "txtReceiptTitle"
        Me.txtReceiptTitle.Left = 2.50!
        Me.txtReceiptTitle.Top = 1.75!
        Me.txtReceiptTitle.Width = 2.40!
        Me.txtReceiptTitle.Height = 0.20!
        Me.Sections.Add(Me.PageHeaderSection)
        Me.Sections.Add(Me.DetailSection)
        Me.Sections.Add(Me.PageFooterSection)
    End Sub
    Friend WithEvents txtCustomerInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptTitle As DataDynamics.ActiveReports.TextBox
End Class
