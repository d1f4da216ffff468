Partial Public Class arReceiptTaxA405
    Inherits DataDynamics.ActiveReports.ActiveReport
    Friend WithEvents txtSubTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCopyNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo09 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampo21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtNroPagina As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDescProd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCantProd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtMontoProd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtMontoIvaProd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtSumCant As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCampoDetalle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtUnidProd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtCodProd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtTitulo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LblReferencia As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReceiptNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeduction1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeduction2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeduction3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmountCaption As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picStamp As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblAddress As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPhone As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceivedFrom As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPayer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPayerCaption As DataDynamics.ActiveReports.Label
    Friend WithEvents txtTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblOrderNo As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDocumentRef As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooter As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClient As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientRepeat As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOrderNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientZip As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientStreet As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVatNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentTerms As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDueDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDeliveryDate As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailSection = New DataDynamics.ActiveReports.Detail()
        Me._pageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.TxtCampo01 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo02 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo03 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo04 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo05 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo06 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo07 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo08 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo09 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo10 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo11 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo12 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo13 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo14 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo15 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo16 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo17 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo18 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo19 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo20 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampo21 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCampoDetalle = New DataDynamics.ActiveReports.TextBox()
        Me.TxtTitulo = New DataDynamics.ActiveReports.TextBox()
        Me.LblReferencia = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtSubTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtCopyNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtTitle = New DataDynamics.ActiveReports.TextBox()
        Me.lblOrderNo = New DataDynamics.ActiveReports.Label()
        Me.txtDocumentRef = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooter = New DataDynamics.ActiveReports.TextBox()
        Me.txtClient = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientRepeat = New DataDynamics.ActiveReports.TextBox()
        Me.txtOrderNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientCity = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientZip = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientStreet = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtVatNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentTerms = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.lblDueDate = New DataDynamics.ActiveReports.Label()
        Me.lblDeliveryDate = New DataDynamics.ActiveReports.Label()
        Me.TxtNroPagina = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDescProd = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCantProd = New DataDynamics.ActiveReports.TextBox()
        Me.TxtMontoProd = New DataDynamics.ActiveReports.TextBox()
        Me.TxtMontoIvaProd = New DataDynamics.ActiveReports.TextBox()
        Me.TxtSumCant = New DataDynamics.ActiveReports.TextBox()
        Me.TxtUnidProd = New DataDynamics.ActiveReports.TextBox()
        Me.TxtCodProd = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeduction1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeduction2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeduction3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxId = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.lblAmountCaption = New DataDynamics.ActiveReports.Label()
        Me.picStamp = New DataDynamics.ActiveReports.Picture()
        Me.lblAddress = New DataDynamics.ActiveReports.Label()
        Me.lblPhone = New DataDynamics.ActiveReports.Label()
        Me.lblDate = New DataDynamics.ActiveReports.Label()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReceivedFrom = New DataDynamics.ActiveReports.Label()
        Me.txtPayer = New DataDynamics.ActiveReports.TextBox()
        Me.lblPayerCaption = New DataDynamics.ActiveReports.Label()
        '
        'PageHeaderSection
        '
        Me.PageHeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TxtCampo01, Me.TxtCampo02, Me.TxtCampo03, Me.TxtCampo04, Me.TxtCampo05, Me.TxtCampo06, Me.TxtCampo07, Me.TxtCampo08, Me.TxtCampo09, Me.TxtCampo10, Me.TxtCampo11, Me.TxtCampo12, Me.TxtCampo13, Me.TxtCampo14, Me.TxtCampo15, Me.TxtCampo16, Me.TxtCampo17, Me.TxtCampo18, Me.TxtCampo19, Me.TxtCampo20, Me.TxtCampo21, Me.TxtCampoDetalle, Me.TxtTitulo, Me.LblReferencia, Me.picLogo, Me.txtSubTitle, Me.txtCopyNote, Me.txtTitle, Me.lblOrderNo, Me.txtDocumentRef, Me.txtCompanyName, Me.txtAddress, Me.txtContact, Me.txtFooter, Me.txtClient, Me.txtClientRepeat, Me.txtOrderNo, Me.txtClientCode, Me.txtClientCity, Me.txtClientZip, Me.txtClientStreet, Me.txtClientAddress, Me.txtVatNumber, Me.txtPaymentTerms, Me.txtDueDate, Me.txtDeliveryDate, Me.txtRemarks, Me.lblDueDate, Me.lblDeliveryDate})
        Me.PageHeaderSection.Height = 3.74!
        Me.PageHeaderSection.Name = "PageHeaderSection"
        Me.TxtCampo01.Name = "TxtCampo01"
        Me.TxtCampo01.Left = 0.00!
        Me.TxtCampo01.Top = 0.00!
        Me.TxtCampo01.Width = 2.40!
        Me.TxtCampo01.Height = 0.2!
        Me.TxtCampo02.Name = "TxtCampo02"
        Me.TxtCampo02.Left = 2.50!
        Me.TxtCampo02.Top = 0.00!
        Me.TxtCampo02.Width = 2.40!
        Me.TxtCampo02.Height = 0.2!
        Me.TxtCampo03.Name = "TxtCampo03"
        Me.TxtCampo03.Left = 5.00!
        Me.TxtCampo03.Top = 0.00!
        Me.TxtCampo03.Width = 2.40!
        Me.TxtCampo03.Height = 0.2!
        Me.TxtCampo04.Name = "TxtCampo04"
        Me.TxtCampo04.Left = 0.00!
        Me.TxtCampo04.Top = 0.22!
        Me.TxtCampo04.Width = 2.40!
        Me.TxtCampo04.Height = 0.2!
        Me.TxtCampo05.Name = "TxtCampo05"
        Me.TxtCampo05.Left = 2.50!
        Me.TxtCampo05.Top = 0.22!
        Me.TxtCampo05.Width = 2.40!
        Me.TxtCampo05.Height = 0.2!
        Me.TxtCampo06.Name = "TxtCampo06"
        Me.TxtCampo06.Left = 5.00!
        Me.TxtCampo06.Top = 0.22!
        Me.TxtCampo06.Width = 2.40!
        Me.TxtCampo06.Height = 0.2!
        Me.TxtCampo07.Name = "TxtCampo07"
        Me.TxtCampo07.Left = 0.00!
        Me.TxtCampo07.Top = 0.44!
        Me.TxtCampo07.Width = 2.40!
        Me.TxtCampo07.Height = 0.2!
        Me.TxtCampo08.Name = "TxtCampo08"
        Me.TxtCampo08.Left = 2.50!
        Me.TxtCampo08.Top = 0.44!
        Me.TxtCampo08.Width = 2.40!
        Me.TxtCampo08.Height = 0.2!
        Me.TxtCampo09.Name = "TxtCampo09"
        Me.TxtCampo09.Left = 5.00!
        Me.TxtCampo09.Top = 0.44!
        Me.TxtCampo09.Width = 2.40!
        Me.TxtCampo09.Height = 0.2!
        Me.TxtCampo10.Name = "TxtCampo10"
        Me.TxtCampo10.Left = 0.00!
        Me.TxtCampo10.Top = 0.66!
        Me.TxtCampo10.Width = 2.40!
        Me.TxtCampo10.Height = 0.2!
        Me.TxtCampo11.Name = "TxtCampo11"
        Me.TxtCampo11.Left = 2.50!
        Me.TxtCampo11.Top = 0.66!
        Me.TxtCampo11.Width = 2.40!
        Me.TxtCampo11.Height = 0.2!
        Me.TxtCampo12.Name = "TxtCampo12"
        Me.TxtCampo12.Left = 5.00!
        Me.TxtCampo12.Top = 0.66!
        Me.TxtCampo12.Width = 2.40!
        Me.TxtCampo12.Height = 0.2!
        Me.TxtCampo13.Name = "TxtCampo13"
        Me.TxtCampo13.Left = 0.00!
        Me.TxtCampo13.Top = 0.88!
        Me.TxtCampo13.Width = 2.40!
        Me.TxtCampo13.Height = 0.2!
        Me.TxtCampo14.Name = "TxtCampo14"
        Me.TxtCampo14.Left = 2.50!
        Me.TxtCampo14.Top = 0.88!
        Me.TxtCampo14.Width = 2.40!
        Me.TxtCampo14.Height = 0.2!
        Me.TxtCampo15.Name = "TxtCampo15"
        Me.TxtCampo15.Left = 5.00!
        Me.TxtCampo15.Top = 0.88!
        Me.TxtCampo15.Width = 2.40!
        Me.TxtCampo15.Height = 0.2!
        Me.TxtCampo16.Name = "TxtCampo16"
        Me.TxtCampo16.Left = 0.00!
        Me.TxtCampo16.Top = 1.10!
        Me.TxtCampo16.Width = 2.40!
        Me.TxtCampo16.Height = 0.2!
        Me.TxtCampo17.Name = "TxtCampo17"
        Me.TxtCampo17.Left = 2.50!
        Me.TxtCampo17.Top = 1.10!
        Me.TxtCampo17.Width = 2.40!
        Me.TxtCampo17.Height = 0.2!
        Me.TxtCampo18.Name = "TxtCampo18"
        Me.TxtCampo18.Left = 5.00!
        Me.TxtCampo18.Top = 1.10!
        Me.TxtCampo18.Width = 2.40!
        Me.TxtCampo18.Height = 0.2!
        Me.TxtCampo19.Name = "TxtCampo19"
        Me.TxtCampo19.Left = 0.00!
        Me.TxtCampo19.Top = 1.32!
        Me.TxtCampo19.Width = 2.40!
        Me.TxtCampo19.Height = 0.2!
        Me.TxtCampo20.Name = "TxtCampo20"
        Me.TxtCampo20.Left = 2.50!
        Me.TxtCampo20.Top = 1.32!
        Me.TxtCampo20.Width = 2.40!
        Me.TxtCampo20.Height = 0.2!
        Me.TxtCampo21.Name = "TxtCampo21"
        Me.TxtCampo21.Left = 5.00!
        Me.TxtCampo21.Top = 1.32!
        Me.TxtCampo21.Width = 2.40!
        Me.TxtCampo21.Height = 0.2!
        Me.TxtCampoDetalle.Name = "TxtCampoDetalle"
        Me.TxtCampoDetalle.Left = 0.00!
        Me.TxtCampoDetalle.Top = 1.54!
        Me.TxtCampoDetalle.Width = 2.40!
        Me.TxtCampoDetalle.Height = 0.2!
        Me.TxtTitulo.Name = "TxtTitulo"
        Me.TxtTitulo.Left = 2.50!
        Me.TxtTitulo.Top = 1.54!
        Me.TxtTitulo.Width = 2.40!
        Me.TxtTitulo.Height = 0.2!
        Me.LblReferencia.Name = "LblReferencia"
        Me.LblReferencia.Left = 5.00!
        Me.LblReferencia.Top = 1.54!
        Me.LblReferencia.Width = 2.40!
        Me.LblReferencia.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 1.76!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtSubTitle.Name = "txtSubTitle"
        Me.txtSubTitle.Left = 2.50!
        Me.txtSubTitle.Top = 1.76!
        Me.txtSubTitle.Width = 2.40!
        Me.txtSubTitle.Height = 0.2!
        Me.txtCopyNote.Name = "txtCopyNote"
        Me.txtCopyNote.Left = 5.00!
        Me.txtCopyNote.Top = 1.76!
        Me.txtCopyNote.Width = 2.40!
        Me.txtCopyNote.Height = 0.2!
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Left = 0.00!
        Me.txtTitle.Top = 1.98!
        Me.txtTitle.Width = 2.40!
        Me.txtTitle.Height = 0.2!
        Me.lblOrderNo.Name = "lblOrderNo"
        Me.lblOrderNo.Left = 2.50!
        Me.lblOrderNo.Top = 1.98!
        Me.lblOrderNo.Width = 2.40!
        Me.lblOrderNo.Height = 0.2!
        Me.txtDocumentRef.Name = "txtDocumentRef"
        Me.txtDocumentRef.Left = 5.00!
        Me.txtDocumentRef.Top = 1.98!
        Me.txtDocumentRef.Width = 2.40!
        Me.txtDocumentRef.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 0.00!
        Me.txtCompanyName.Top = 2.20!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 2.50!
        Me.txtAddress.Top = 2.20!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Left = 5.00!
        Me.txtContact.Top = 2.20!
        Me.txtContact.Width = 2.40!
        Me.txtContact.Height = 0.2!
        Me.txtFooter.Name = "txtFooter"
        Me.txtFooter.Left = 0.00!
        Me.txtFooter.Top = 2.42!
        Me.txtFooter.Width = 2.40!
        Me.txtFooter.Height = 0.2!
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Left = 2.50!
        Me.txtClient.Top = 2.42!
        Me.txtClient.Width = 2.40!
        Me.txtClient.Height = 0.2!
        Me.txtClientRepeat.Name = "txtClientRepeat"
        Me.txtClientRepeat.Left = 5.00!
        Me.txtClientRepeat.Top = 2.42!
        Me.txtClientRepeat.Width = 2.40!
        Me.txtClientRepeat.Height = 0.2!
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.Left = 0.00!
        Me.txtOrderNo.Top = 2.64!
        Me.txtOrderNo.Width = 2.40!
        Me.txtOrderNo.Height = 0.2!
        Me.txtClientCode.Name = "txtClientCode"
        Me.txtClientCode.Left = 2.50!
        Me.txtClientCode.Top = 2.64!
        Me.txtClientCode.Width = 2.40!
        Me.txtClientCode.Height = 0.2!
        Me.txtClientCity.Name = "txtClientCity"
        Me.txtClientCity.Left = 5.00!
        Me.txtClientCity.Top = 2.64!
        Me.txtClientCity.Width = 2.40!
        Me.txtClientCity.Height = 0.2!
        Me.txtClientZip.Name = "txtClientZip"
        Me.txtClientZip.Left = 0.00!
        Me.txtClientZip.Top = 2.86!
        Me.txtClientZip.Width = 2.40!
        Me.txtClientZip.Height = 0.2!
        Me.txtClientStreet.Name = "txtClientStreet"
        Me.txtClientStreet.Left = 2.50!
        Me.txtClientStreet.Top = 2.86!
        Me.txtClientStreet.Width = 2.40!
        Me.txtClientStreet.Height = 0.2!
        Me.txtClientAddress.Name = "txtClientAddress"
        Me.txtClientAddress.Left = 5.00!
        Me.txtClientAddress.Top = 2.86!
        Me.txtClientAddress.Width = 2.40!
        Me.txtClientAddress.Height = 0.2!
        Me.txtVatNumber.Name = "txtVatNumber"
        Me.txtVatNumber.Left = 0.00!
        Me.txtVatNumber.Top = 3.08!
        Me.txtVatNumber.Width = 2.40!
        Me.txtVatNumber.Height = 0.2!
        Me.txtPaymentTerms.Name = "txtPaymentTerms"
        Me.txtPaymentTerms.Left = 2.50!
        Me.txtPaymentTerms.Top = 3.08!
        Me.txtPaymentTerms.Width = 2.40!
        Me.txtPaymentTerms.Height = 0.2!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 5.00!
        Me.txtDueDate.Top = 3.08!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.2!
        Me.txtDeliveryDate.Name = "txtDeliveryDate"
        Me.txtDeliveryDate.Left = 0.00!
        Me.txtDeliveryDate.Top = 3.30!
        Me.txtDeliveryDate.Width = 2.40!
        Me.txtDeliveryDate.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 2.50!
        Me.txtRemarks.Top = 3.30!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Left = 5.00!
        Me.lblDueDate.Top = 3.30!
        Me.lblDueDate.Width = 2.40!
        Me.lblDueDate.Height = 0.2!
        Me.lblDeliveryDate.Name = "lblDeliveryDate"
        Me.lblDeliveryDate.Left = 0.00!
        Me.lblDeliveryDate.Top = 3.52!
        Me.lblDeliveryDate.Width = 2.40!
        Me.lblDeliveryDate.Height = 0.2!
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TxtNroPagina, Me.TxtDescProd, Me.TxtCantProd, Me.TxtMontoProd, Me.TxtMontoIvaProd, Me.TxtSumCant, Me.TxtUnidProd, Me.TxtCodProd})
        Me.DetailSection.Height = 0.66!
        Me.DetailSection.Name = "DetailSection"
        Me.TxtNroPagina.Name = "TxtNroPagina"
        Me.TxtNroPagina.Left = 0.00!
        Me.TxtNroPagina.Top = 0.00!
        Me.TxtNroPagina.Width = 2.40!
        Me.TxtNroPagina.Height = 0.2!
        Me.TxtDescProd.Name = "TxtDescProd"
        Me.TxtDescProd.Left = 2.50!
        Me.TxtDescProd.Top = 0.00!
        Me.TxtDescProd.Width = 2.40!
        Me.TxtDescProd.Height = 0.2!
        Me.TxtCantProd.Name = "TxtCantProd"
        Me.TxtCantProd.Left = 5.00!
        Me.TxtCantProd.Top = 0.00!
        Me.TxtCantProd.Width = 2.40!
        Me.TxtCantProd.Height = 0.2!
        Me.TxtMontoProd.Name = "TxtMontoProd"
        Me.TxtMontoProd.Left = 0.00!
        Me.TxtMontoProd.Top = 0.22!
        Me.TxtMontoProd.Width = 2.40!
        Me.TxtMontoProd.Height = 0.2!
        Me.TxtMontoIvaProd.Name = "TxtMontoIvaProd"
        Me.TxtMontoIvaProd.Left = 2.50!
        Me.TxtMontoIvaProd.Top = 0.22!
        Me.TxtMontoIvaProd.Width = 2.40!
        Me.TxtMontoIvaProd.Height = 0.2!
        Me.TxtSumCant.Name = "TxtSumCant"
        Me.TxtSumCant.Left = 5.00!
        Me.TxtSumCant.Top = 0.22!
        Me.TxtSumCant.Width = 2.40!
        Me.TxtSumCant.Height = 0.2!
        Me.TxtUnidProd.Name = "TxtUnidProd"
        Me.TxtUnidProd.Left = 0.00!
        Me.TxtUnidProd.Top = 0.44!
        Me.TxtUnidProd.Width = 2.40!
        Me.TxtUnidProd.Height = 0.2!
        Me.TxtCodProd.Name = "TxtCodProd"
        Me.TxtCodProd.Left = 2.50!
        Me.TxtCodProd.Top = 0.44!
        Me.TxtCodProd.Width = 2.40!
        Me.TxtCodProd.Height = 0.2!
        '
        '_pageFooter1
        '
        Me._pageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtReceiptNumber, Me.txtAmount, Me.txtDeduction1, Me.txtNetAmount, Me.txtDeduction2, Me.txtDeduction3, Me.txtTotalAmount, Me.txtAmountInWords, Me.txtTaxId, Me.txtNotes, Me.lblAmountCaption, Me.picStamp, Me.lblAddress, Me.lblPhone, Me.lblDate, Me.lblCompanyName, Me.lblReceivedFrom, Me.txtPayer, Me.lblPayerCaption})
        Me._pageFooter1.Height = 1.54!
        Me._pageFooter1.Name = "_pageFooter1"
        Me.txtReceiptNumber.Name = "txtReceiptNumber"
        Me.txtReceiptNumber.Left = 0.00!
        Me.txtReceiptNumber.Top = 0.00!
        Me.txtReceiptNumber.Width = 2.40!
        Me.txtReceiptNumber.Height = 0.2!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 2.50!
        Me.txtAmount.Top = 0.00!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        Me.txtDeduction1.Name = "txtDeduction1"
        Me.txtDeduction1.Left = 5.00!
        Me.txtDeduction1.Top = 0.00!
        Me.txtDeduction1.Width = 2.40!
        Me.txtDeduction1.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 0.00!
        Me.txtNetAmount.Top = 0.22!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtDeduction2.Name = "txtDeduction2"
        Me.txtDeduction2.Left = 2.50!
        Me.txtDeduction2.Top = 0.22!
        Me.txtDeduction2.Width = 2.40!
        Me.txtDeduction2.Height = 0.2!
        Me.txtDeduction3.Name = "txtDeduction3"
        Me.txtDeduction3.Left = 5.00!
        Me.txtDeduction3.Top = 0.22!
        Me.txtDeduction3.Width = 2.40!
        Me.txtDeduction3.Height = 0.2!
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Left = 0.00!
        Me.txtTotalAmount.Top = 0.44!
        Me.txtTotalAmount.Width = 2.40!
        Me.txtTotalAmount.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 2.50!
        Me.txtAmountInWords.Top = 0.44!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtTaxId.Name = "txtTaxId"
        Me.txtTaxId.Left = 5.00!
        Me.txtTaxId.Top = 0.44!
        Me.txtTaxId.Width = 2.40!
        Me.txtTaxId.Height = 0.2!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Left = 0.00!
        Me.txtNotes.Top = 0.66!
        Me.txtNotes.Width = 2.40!
        Me.txtNotes.Height = 0.2!
        Me.lblAmountCaption.Name = "lblAmountCaption"
        Me.lblAmountCaption.Left = 2.50!
        Me.lblAmountCaption.Top = 0.66!
        Me.lblAmountCaption.Width = 2.40!
        Me.lblAmountCaption.Height = 0.2!
        Me.picStamp.Name = "picStamp"
        Me.picStamp.Left = 5.00!
        Me.picStamp.Top = 0.66!
        Me.picStamp.Width = 2.40!
        Me.picStamp.Height = 0.2!
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Left = 0.00!
        Me.lblAddress.Top = 0.88!
        Me.lblAddress.Width = 2.40!
        Me.lblAddress.Height = 0.2!
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Left = 2.50!
        Me.lblPhone.Top = 0.88!
        Me.lblPhone.Width = 2.40!
        Me.lblPhone.Height = 0.2!
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Left = 5.00!
        Me.lblDate.Top = 0.88!
        Me.lblDate.Width = 2.40!
        Me.lblDate.Height = 0.2!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Left = 0.00!
        Me.lblCompanyName.Top = 1.10!
        Me.lblCompanyName.Width = 2.40!
        Me.lblCompanyName.Height = 0.2!
        Me.lblReceivedFrom.Name = "lblReceivedFrom"
        Me.lblReceivedFrom.Left = 2.50!
        Me.lblReceivedFrom.Top = 1.10!
        Me.lblReceivedFrom.Width = 2.40!
        Me.lblReceivedFrom.Height = 0.2!
        Me.txtPayer.Name = "txtPayer"
        Me.txtPayer.Left = 5.00!
        Me.txtPayer.Top = 1.10!
        Me.txtPayer.Width = 2.40!
        Me.txtPayer.Height = 0.2!
        Me.lblPayerCaption.Name = "lblPayerCaption"
        Me.lblPayerCaption.Left = 0.00!
        Me.lblPayerCaption.Top = 1.32!
        Me.lblPayerCaption.Width = 2.40!
        Me.lblPayerCaption.Height = 0.2!
        Me.Sections.Add(Me.PageHeaderSection)
        Me.Sections.Add(Me.DetailSection)
        Me.Sections.Add(Me._pageFooter1)
    End Sub
End Class
