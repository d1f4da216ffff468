Partial Public Class arQuotationA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents TextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Picture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents Label01 As DataDynamics.ActiveReports.Label
    Private WithEvents Label02 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape01 As DataDynamics.ActiveReports.Shape
    Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape02 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label03 As DataDynamics.ActiveReports.Label
    Private WithEvents Label04 As DataDynamics.ActiveReports.Label
    Private WithEvents Label05 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label06 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label07 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape03 As DataDynamics.ActiveReports.Shape
    Private WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label08 As DataDynamics.ActiveReports.Label
    Private WithEvents Label09 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents Label23 As DataDynamics.ActiveReports.Label
    Private WithEvents Label24 As DataDynamics.ActiveReports.Label
    Private WithEvents Label25 As DataDynamics.ActiveReports.Label
    Private WithEvents Label26 As DataDynamics.ActiveReports.Label
    Private WithEvents Label27 As DataDynamics.ActiveReports.Label
    Private WithEvents CrossSectionBox01 As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents Label28 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label29 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox24 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label30 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox25 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox26 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line01 As DataDynamics.ActiveReports.Line
    Private WithEvents Line02 As DataDynamics.ActiveReports.Line
    Private WithEvents Label31 As DataDynamics.ActiveReports.Label

    Friend WithEvents txtHeader01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader09 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesignation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQte As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrixU As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemise As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrixT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMontant As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnite As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscountAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblReference As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAdvance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeduction As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountDue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblFooterNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblValidityDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionA1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionA2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionA3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionA4 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionA5 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionA6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionB1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionB2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionB3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionB4 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionB5 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOptionB6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDocumentTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCompanyTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCompanyLine As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCompanyTaxNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAttention As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentTerms As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuotationNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressLine As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtProject As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDelivery As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuotationDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtValidUntil As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblSignature As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportPageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.ReportDetail = New DataDynamics.ActiveReports.Detail()
        Me.ReportPageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.txtHeader01 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader02 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader03 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader04 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader05 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader06 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader07 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader08 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader09 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader10 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader11 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader12 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader13 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader14 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader15 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader16 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader17 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader18 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader19 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader20 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader21 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader22 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader23 = New DataDynamics.ActiveReports.TextBox()
        Me.txtMontant = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtCompanyTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.lblCompanyLine = New DataDynamics.ActiveReports.Label()
        Me.txtCompanyTaxNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientName = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtAttention = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentTerms = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuotationNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressLine = New DataDynamics.ActiveReports.TextBox()
        Me.txtProject = New DataDynamics.ActiveReports.TextBox()
        Me.txtDelivery = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuotationDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtValidUntil = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryDate = New DataDynamics.ActiveReports.TextBox()
        Me.lblSignature = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtDesignation = New DataDynamics.ActiveReports.TextBox()
        Me.txtQte = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrixU = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemise = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrixT = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnite = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscountAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.lblReference = New DataDynamics.ActiveReports.Label()
        Me.txtAdvance = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeduction = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountDue = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.lblFooterNote = New DataDynamics.ActiveReports.Label()
        Me.lblValidityDate = New DataDynamics.ActiveReports.Label()
        Me.lblOptionA1 = New DataDynamics.ActiveReports.Label()
        Me.lblOptionA2 = New DataDynamics.ActiveReports.Label()
        Me.lblOptionA3 = New DataDynamics.ActiveReports.Label()
        Me.lblOptionA4 = New DataDynamics.ActiveReports.Label()
        Me.lblOptionA5 = New DataDynamics.ActiveReports.Label()
        Me.lblOptionA6 = New DataDynamics.ActiveReports.Label()
        Me.lblOptionB1 = New DataDynamics.ActiveReports.Label()
        Me.lblOptionB2 = New DataDynamics.ActiveReports.Label()
        Me.lblOptionB3 = New DataDynamics.ActiveReports.Label()
        Me.lblOptionB4 = New DataDynamics.ActiveReports.Label()
        Me.lblOptionB5 = New DataDynamics.ActiveReports.Label()
        Me.lblOptionB6 = New DataDynamics.ActiveReports.Label()
        Me.lblDocumentTitle = New DataDynamics.ActiveReports.Label()
        '
        'ReportPageHeader
        '
        Me.ReportPageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtHeader01, Me.txtHeader02, Me.txtHeader03, Me.txtHeader04, Me.txtHeader05, Me.txtHeader06, Me.txtHeader07, Me.txtHeader08, Me.txtHeader09, Me.txtHeader10, Me.txtHeader11, Me.txtHeader12, Me.txtHeader13, Me.txtHeader14, Me.txtHeader15, Me.txtHeader16, Me.txtHeader17, Me.txtHeader18, Me.txtHeader19, Me.txtHeader20, Me.txtHeader21, Me.txtHeader22, Me.txtHeader23, Me.txtMontant, Me.txtNotes, Me.picLogo, Me.txtCompanyTitle, Me.txtAddress, Me.lblCompanyLine, Me.txtCompanyTaxNo, Me.txtClientName, Me.txtClientAddress, Me.txtClientPhone, Me.txtAttention, Me.txtPaymentTerms, Me.txtReference, Me.txtQuotationNo, Me.txtAddressLine, Me.txtProject, Me.txtDelivery, Me.txtQuotationDate, Me.txtValidUntil, Me.txtDeliveryDate, Me.lblSignature})
        Me.ReportPageHeader.Height = 3.38!
        Me.ReportPageHeader.Name = "ReportPageHeader"
        Me.txtHeader01.Name = "txtHeader01"
        Me.txtHeader01.Left = 0.00!
        Me.txtHeader01.Top = 0.00!
        Me.txtHeader01.Width = 2.40!
        Me.txtHeader01.Height = 0.2!
        Me.txtHeader02.Name = "txtHeader02"
        Me.txtHeader02.Left = 2.50!
        Me.txtHeader02.Top = 0.00!
        Me.txtHeader02.Width = 2.40!
        Me.txtHeader02.Height = 0.2!
        Me.txtHeader03.Name = "txtHeader03"
        Me.txtHeader03.Left = 5.00!
        Me.txtHeader03.Top = 0.00!
        Me.txtHeader03.Width = 2.40!
        Me.txtHeader03.Height = 0.2!
        Me.txtHeader04.Name = "txtHeader04"
        Me.txtHeader04.Left = 0.00!
        Me.txtHeader04.Top = 0.22!
        Me.txtHeader04.Width = 2.40!
        Me.txtHeader04.Height = 0.2!
        Me.txtHeader05.Name = "txtHeader05"
        Me.txtHeader05.Left = 2.50!
        Me.txtHeader05.Top = 0.22!
        Me.txtHeader05.Width = 2.40!
        Me.txtHeader05.Height = 0.2!
        Me.txtHeader06.Name = "txtHeader06"
        Me.txtHeader06.Left = 5.00!
        Me.txtHeader06.Top = 0.22!
        Me.txtHeader06.Width = 2.40!
        Me.txtHeader06.Height = 0.2!
        Me.txtHeader07.Name = "txtHeader07"
        Me.txtHeader07.Left = 0.00!
        Me.txtHeader07.Top = 0.44!
        Me.txtHeader07.Width = 2.40!
        Me.txtHeader07.Height = 0.2!
        Me.txtHeader08.Name = "txtHeader08"
        Me.txtHeader08.Left = 2.50!
        Me.txtHeader08.Top = 0.44!
        Me.txtHeader08.Width = 2.40!
        Me.txtHeader08.Height = 0.2!
        Me.txtHeader09.Name = "txtHeader09"
        Me.txtHeader09.Left = 5.00!
        Me.txtHeader09.Top = 0.44!
        Me.txtHeader09.Width = 2.40!
        Me.txtHeader09.Height = 0.2!
        Me.txtHeader10.Name = "txtHeader10"
        Me.txtHeader10.Left = 0.00!
        Me.txtHeader10.Top = 0.66!
        Me.txtHeader10.Width = 2.40!
        Me.txtHeader10.Height = 0.2!
        Me.txtHeader11.Name = "txtHeader11"
        Me.txtHeader11.Left = 2.50!
        Me.txtHeader11.Top = 0.66!
        Me.txtHeader11.Width = 2.40!
        Me.txtHeader11.Height = 0.2!
        Me.txtHeader12.Name = "txtHeader12"
        Me.txtHeader12.Left = 5.00!
        Me.txtHeader12.Top = 0.66!
        Me.txtHeader12.Width = 2.40!
        Me.txtHeader12.Height = 0.2!
        Me.txtHeader13.Name = "txtHeader13"
        Me.txtHeader13.Left = 0.00!
        Me.txtHeader13.Top = 0.88!
        Me.txtHeader13.Width = 2.40!
        Me.txtHeader13.Height = 0.2!
        Me.txtHeader14.Name = "txtHeader14"
        Me.txtHeader14.Left = 2.50!
        Me.txtHeader14.Top = 0.88!
        Me.txtHeader14.Width = 2.40!
        Me.txtHeader14.Height = 0.2!
        Me.txtHeader15.Name = "txtHeader15"
        Me.txtHeader15.Left = 5.00!
        Me.txtHeader15.Top = 0.88!
        Me.txtHeader15.Width = 2.40!
        Me.txtHeader15.Height = 0.2!
        Me.txtHeader16.Name = "txtHeader16"
        Me.txtHeader16.Left = 0.00!
        Me.txtHeader16.Top = 1.10!
        Me.txtHeader16.Width = 2.40!
        Me.txtHeader16.Height = 0.2!
        Me.txtHeader17.Name = "txtHeader17"
        Me.txtHeader17.Left = 2.50!
        Me.txtHeader17.Top = 1.10!
        Me.txtHeader17.Width = 2.40!
        Me.txtHeader17.Height = 0.2!
        Me.txtHeader18.Name = "txtHeader18"
        Me.txtHeader18.Left = 5.00!
        Me.txtHeader18.Top = 1.10!
        Me.txtHeader18.Width = 2.40!
        Me.txtHeader18.Height = 0.2!
        Me.txtHeader19.Name = "txtHeader19"
        Me.txtHeader19.Left = 0.00!
        Me.txtHeader19.Top = 1.32!
        Me.txtHeader19.Width = 2.40!
        Me.txtHeader19.Height = 0.2!
        Me.txtHeader20.Name = "txtHeader20"
        Me.txtHeader20.Left = 2.50!
        Me.txtHeader20.Top = 1.32!
        Me.txtHeader20.Width = 2.40!
        Me.txtHeader20.Height = 0.2!
        Me.txtHeader21.Name = "txtHeader21"
        Me.txtHeader21.Left = 5.00!
        Me.txtHeader21.Top = 1.32!
        Me.txtHeader21.Width = 2.40!
        Me.txtHeader21.Height = 0.2!
        Me.txtHeader22.Name = "txtHeader22"
        Me.txtHeader22.Left = 0.00!
        Me.txtHeader22.Top = 1.54!
        Me.txtHeader22.Width = 2.40!
        Me.txtHeader22.Height = 0.2!
        Me.txtHeader23.Name = "txtHeader23"
        Me.txtHeader23.Left = 2.50!
        Me.txtHeader23.Top = 1.54!
        Me.txtHeader23.Width = 2.40!
        Me.txtHeader23.Height = 0.2!
        Me.txtMontant.Name = "txtMontant"
        Me.txtMontant.Left = 5.00!
        Me.txtMontant.Top = 1.54!
        Me.txtMontant.Width = 2.40!
        Me.txtMontant.Height = 0.2!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Left = 0.00!
        Me.txtNotes.Top = 1.76!
        Me.txtNotes.Width = 2.40!
        Me.txtNotes.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 2.50!
        Me.picLogo.Top = 1.76!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.Left = 5.00!
        Me.txtCompanyTitle.Top = 1.76!
        Me.txtCompanyTitle.Width = 2.40!
        Me.txtCompanyTitle.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 0.00!
        Me.txtAddress.Top = 1.98!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.lblCompanyLine.Name = "lblCompanyLine"
        Me.lblCompanyLine.Left = 2.50!
        Me.lblCompanyLine.Top = 1.98!
        Me.lblCompanyLine.Width = 2.40!
        Me.lblCompanyLine.Height = 0.2!
        Me.txtCompanyTaxNo.Name = "txtCompanyTaxNo"
        Me.txtCompanyTaxNo.Left = 5.00!
        Me.txtCompanyTaxNo.Top = 1.98!
        Me.txtCompanyTaxNo.Width = 2.40!
        Me.txtCompanyTaxNo.Height = 0.2!
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Left = 0.00!
        Me.txtClientName.Top = 2.20!
        Me.txtClientName.Width = 2.40!
        Me.txtClientName.Height = 0.2!
        Me.txtClientAddress.Name = "txtClientAddress"
        Me.txtClientAddress.Left = 2.50!
        Me.txtClientAddress.Top = 2.20!
        Me.txtClientAddress.Width = 2.40!
        Me.txtClientAddress.Height = 0.2!
        Me.txtClientPhone.Name = "txtClientPhone"
        Me.txtClientPhone.Left = 5.00!
        Me.txtClientPhone.Top = 2.20!
        Me.txtClientPhone.Width = 2.40!
        Me.txtClientPhone.Height = 0.2!
        Me.txtAttention.Name = "txtAttention"
        Me.txtAttention.Left = 0.00!
        Me.txtAttention.Top = 2.42!
        Me.txtAttention.Width = 2.40!
        Me.txtAttention.Height = 0.2!
        Me.txtPaymentTerms.Name = "txtPaymentTerms"
        Me.txtPaymentTerms.Left = 2.50!
        Me.txtPaymentTerms.Top = 2.42!
        Me.txtPaymentTerms.Width = 2.40!
        Me.txtPaymentTerms.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 5.00!
        Me.txtReference.Top = 2.42!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.txtQuotationNo.Name = "txtQuotationNo"
        Me.txtQuotationNo.Left = 0.00!
        Me.txtQuotationNo.Top = 2.64!
        Me.txtQuotationNo.Width = 2.40!
        Me.txtQuotationNo.Height = 0.2!
        Me.txtAddressLine.Name = "txtAddressLine"
        Me.txtAddressLine.Left = 2.50!
        Me.txtAddressLine.Top = 2.64!
        Me.txtAddressLine.Width = 2.40!
        Me.txtAddressLine.Height = 0.2!
        Me.txtProject.Name = "txtProject"
        Me.txtProject.Left = 5.00!
        Me.txtProject.Top = 2.64!
        Me.txtProject.Width = 2.40!
        Me.txtProject.Height = 0.2!
        Me.txtDelivery.Name = "txtDelivery"
        Me.txtDelivery.Left = 0.00!
        Me.txtDelivery.Top = 2.86!
        Me.txtDelivery.Width = 2.40!
        Me.txtDelivery.Height = 0.2!
        Me.txtQuotationDate.Name = "txtQuotationDate"
        Me.txtQuotationDate.Left = 2.50!
        Me.txtQuotationDate.Top = 2.86!
        Me.txtQuotationDate.Width = 2.40!
        Me.txtQuotationDate.Height = 0.2!
        Me.txtValidUntil.Name = "txtValidUntil"
        Me.txtValidUntil.Left = 5.00!
        Me.txtValidUntil.Top = 2.86!
        Me.txtValidUntil.Width = 2.40!
        Me.txtValidUntil.Height = 0.2!
        Me.txtDeliveryDate.Name = "txtDeliveryDate"
        Me.txtDeliveryDate.Left = 0.00!
        Me.txtDeliveryDate.Top = 3.08!
        Me.txtDeliveryDate.Width = 2.40!
        Me.txtDeliveryDate.Height = 0.2!
        Me.lblSignature.Name = "lblSignature"
        Me.lblSignature.Left = 2.50!
        Me.lblSignature.Top = 3.08!
        Me.lblSignature.Width = 2.40!
        Me.lblSignature.Height = 0.2!
        '
        'ReportDetail
        '
        Me.ReportDetail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtPageNumber, Me.txtDesignation, Me.txtQte, Me.txtPrixU, Me.txtRemise, Me.txtPrixT, Me.txtUnite})
        Me.ReportDetail.Height = 0.74!
        Me.ReportDetail.Name = "ReportDetail"
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Left = 0.00!
        Me.txtPageNumber.Top = 0.00!
        Me.txtPageNumber.Width = 2.40!
        Me.txtPageNumber.Height = 0.2!
        Me.txtDesignation.Name = "txtDesignation"
        Me.txtDesignation.Left = 2.50!
        Me.txtDesignation.Top = 0.00!
        Me.txtDesignation.Width = 2.40!
        Me.txtDesignation.Height = 0.2!
        Me.txtQte.Name = "txtQte"
        Me.txtQte.Left = 5.00!
        Me.txtQte.Top = 0.00!
        Me.txtQte.Width = 2.40!
        Me.txtQte.Height = 0.2!
        Me.txtPrixU.Name = "txtPrixU"
        Me.txtPrixU.Left = 0.00!
        Me.txtPrixU.Top = 0.22!
        Me.txtPrixU.Width = 2.40!
        Me.txtPrixU.Height = 0.2!
        Me.txtRemise.Name = "txtRemise"
        Me.txtRemise.Left = 2.50!
        Me.txtRemise.Top = 0.22!
        Me.txtRemise.Width = 2.40!
        Me.txtRemise.Height = 0.2!
        Me.txtPrixT.Name = "txtPrixT"
        Me.txtPrixT.Left = 5.00!
        Me.txtPrixT.Top = 0.22!
        Me.txtPrixT.Width = 2.40!
        Me.txtPrixT.Height = 0.2!
        Me.txtUnite.Name = "txtUnite"
        Me.txtUnite.Left = 0.00!
        Me.txtUnite.Top = 0.44!
        Me.txtUnite.Width = 2.40!
        Me.txtUnite.Height = 0.2!
        '
        'ReportPageFooter
        '
        Me.ReportPageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalAmount, Me.txtDiscountAmount, Me.txtNetAmount, Me.lblReference, Me.txtAdvance, Me.txtDeduction, Me.txtAmountDue, Me.txtAmountInWords, Me.lblFooterNote, Me.lblValidityDate, Me.lblOptionA1, Me.lblOptionA2, Me.lblOptionA3, Me.lblOptionA4, Me.lblOptionA5, Me.lblOptionA6, Me.lblOptionB1, Me.lblOptionB2, Me.lblOptionB3, Me.lblOptionB4, Me.lblOptionB5, Me.lblOptionB6, Me.lblDocumentTitle})
        Me.ReportPageFooter.Height = 1.84!
        Me.ReportPageFooter.Name = "ReportPageFooter"
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Left = 0.00!
        Me.txtTotalAmount.Top = 0.00!
        Me.txtTotalAmount.Width = 2.40!
        Me.txtTotalAmount.Height = 0.2!
        Me.txtDiscountAmount.Name = "txtDiscountAmount"
        Me.txtDiscountAmount.Left = 2.50!
        Me.txtDiscountAmount.Top = 0.00!
        Me.txtDiscountAmount.Width = 2.40!
        Me.txtDiscountAmount.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 5.00!
        Me.txtNetAmount.Top = 0.00!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Left = 0.00!
        Me.lblReference.Top = 0.22!
        Me.lblReference.Width = 2.40!
        Me.lblReference.Height = 0.2!
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.Left = 2.50!
        Me.txtAdvance.Top = 0.22!
        Me.txtAdvance.Width = 2.40!
        Me.txtAdvance.Height = 0.2!
        Me.txtDeduction.Name = "txtDeduction"
        Me.txtDeduction.Left = 5.00!
        Me.txtDeduction.Top = 0.22!
        Me.txtDeduction.Width = 2.40!
        Me.txtDeduction.Height = 0.2!
        Me.txtAmountDue.Name = "txtAmountDue"
        Me.txtAmountDue.Left = 0.00!
        Me.txtAmountDue.Top = 0.44!
        Me.txtAmountDue.Width = 2.40!
        Me.txtAmountDue.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 2.50!
        Me.txtAmountInWords.Top = 0.44!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.lblFooterNote.Name = "lblFooterNote"
        Me.lblFooterNote.Left = 5.00!
        Me.lblFooterNote.Top = 0.44!
        Me.lblFooterNote.Width = 2.40!
        Me.lblFooterNote.Height = 0.2!
        Me.lblValidityDate.Name = "lblValidityDate"
        Me.lblValidityDate.Left = 0.00!
        Me.lblValidityDate.Top = 0.66!
        Me.lblValidityDate.Width = 2.40!
        Me.lblValidityDate.Height = 0.2!
        Me.lblOptionA1.Name = "lblOptionA1"
        Me.lblOptionA1.Left = 2.50!
        Me.lblOptionA1.Top = 0.66!
        Me.lblOptionA1.Width = 2.40!
        Me.lblOptionA1.Height = 0.2!
        Me.lblOptionA2.Name = "lblOptionA2"
        Me.lblOptionA2.Left = 5.00!
        Me.lblOptionA2.Top = 0.66!
        Me.lblOptionA2.Width = 2.40!
        Me.lblOptionA2.Height = 0.2!
        Me.lblOptionA3.Name = "lblOptionA3"
        Me.lblOptionA3.Left = 0.00!
        Me.lblOptionA3.Top = 0.88!
        Me.lblOptionA3.Width = 2.40!
        Me.lblOptionA3.Height = 0.2!
        Me.lblOptionA4.Name = "lblOptionA4"
        Me.lblOptionA4.Left = 2.50!
        Me.lblOptionA4.Top = 0.88!
        Me.lblOptionA4.Width = 2.40!
        Me.lblOptionA4.Height = 0.2!
        Me.lblOptionA5.Name = "lblOptionA5"
        Me.lblOptionA5.Left = 5.00!
        Me.lblOptionA5.Top = 0.88!
        Me.lblOptionA5.Width = 2.40!
        Me.lblOptionA5.Height = 0.2!
        Me.lblOptionA6.Name = "lblOptionA6"
        Me.lblOptionA6.Left = 0.00!
        Me.lblOptionA6.Top = 1.10!
        Me.lblOptionA6.Width = 2.40!
        Me.lblOptionA6.Height = 0.2!
        Me.lblOptionB1.Name = "lblOptionB1"
        Me.lblOptionB1.Left = 2.50!
        Me.lblOptionB1.Top = 1.10!
        Me.lblOptionB1.Width = 2.40!
        Me.lblOptionB1.Height = 0.2!
        Me.lblOptionB2.Name = "lblOptionB2"
        Me.lblOptionB2.Left = 5.00!
        Me.lblOptionB2.Top = 1.10!
        Me.lblOptionB2.Width = 2.40!
        Me.lblOptionB2.Height = 0.2!
        Me.lblOptionB3.Name = "lblOptionB3"
        Me.lblOptionB3.Left = 0.00!
        Me.lblOptionB3.Top = 1.32!
        Me.lblOptionB3.Width = 2.40!
        Me.lblOptionB3.Height = 0.2!
        Me.lblOptionB4.Name = "lblOptionB4"
        Me.lblOptionB4.Left = 2.50!
        Me.lblOptionB4.Top = 1.32!
        Me.lblOptionB4.Width = 2.40!
        Me.lblOptionB4.Height = 0.2!
        Me.lblOptionB5.Name = "lblOptionB5"
        Me.lblOptionB5.Left = 5.00!
        Me.lblOptionB5.Top = 1.32!
        Me.lblOptionB5.Width = 2.40!
        Me.lblOptionB5.Height = 0.2!
        Me.lblOptionB6.Name = "lblOptionB6"
        Me.lblOptionB6.Left = 0.00!
        Me.lblOptionB6.Top = 1.54!
        Me.lblOptionB6.Width = 2.40!
        Me.lblOptionB6.Height = 0.2!
        Me.lblDocumentTitle.Name = "lblDocumentTitle"
        Me.lblDocumentTitle.Left = 2.50!
        Me.lblDocumentTitle.Top = 1.54!
        Me.lblDocumentTitle.Width = 2.40!
        Me.lblDocumentTitle.Height = 0.2!
        Me.Sections.Add(Me.ReportPageHeader)
        Me.Sections.Add(Me.ReportDetail)
        Me.Sections.Add(Me.ReportPageFooter)
    End Sub
End Class
