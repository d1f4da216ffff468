Partial Public Class arCoverPage
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PostCode5Label As DataDynamics.ActiveReports.Label
    Private WithEvents Shape9 As DataDynamics.ActiveReports.Shape
    Private WithEvents PostCode4Label As DataDynamics.ActiveReports.Label
    Private WithEvents PostCode3Label As DataDynamics.ActiveReports.Label
    Private WithEvents PostCode2Label As DataDynamics.ActiveReports.Label
    Private WithEvents Shape6 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape7 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape8 As DataDynamics.ActiveReports.Shape
    Private WithEvents PostCode1Label As DataDynamics.ActiveReports.Label
    Private WithEvents Shape4 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents BusinessNameCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents AddressCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents CNameCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents CAddressCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape5 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape10 As DataDynamics.ActiveReports.Shape
    Private WithEvents InvoiceBarcodeCover As DataDynamics.ActiveReports.Barcode
    Private WithEvents InvoiceIdCover1Box As DataDynamics.ActiveReports.TextBox
    Private WithEvents CPhoneCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents QuantityCoverBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label28 As DataDynamics.ActiveReports.Label
    Private WithEvents Label35 As DataDynamics.ActiveReports.Label
    Private WithEvents InvoiceIdCover2Box As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line10 As DataDynamics.ActiveReports.Line
    Private WithEvents Line11 As DataDynamics.ActiveReports.Line
    Private WithEvents Line12 As DataDynamics.ActiveReports.Line
    Private WithEvents FragileImage As DataDynamics.ActiveReports.Picture
    Private WithEvents FragileLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents NetTotalBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents PayMethodBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents NetTotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox9 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Barcode1 As DataDynamics.ActiveReports.Barcode
    Private WithEvents Picture1 As DataDynamics.ActiveReports.Picture
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents lblCustomerName As DataDynamics.ActiveReports.Label
    Private WithEvents txtTitle As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtInvoiceTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtPO_No As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtShipVia As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtAccountNumber As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblSalesTaxBase As DataDynamics.ActiveReports.Label
    Private WithEvents txtSalesTaxBase As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblDiscount As DataDynamics.ActiveReports.Label
    Private WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblDueDate1 As DataDynamics.ActiveReports.Label
    Private WithEvents lblDueDate2 As DataDynamics.ActiveReports.Label
    Private WithEvents lblDueDate3 As DataDynamics.ActiveReports.Label
    Private WithEvents lblDueDate4 As DataDynamics.ActiveReports.Label
    Private WithEvents lblDueDate5 As DataDynamics.ActiveReports.Label
    Private WithEvents rtfComment As DataDynamics.ActiveReports.RichTextBox
    Private WithEvents txtFooter As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' Creates the cover fields that the report's code fills (company, client, postal code and due
    ''' date boxes, invoice, reference, amount, discount and total) in the Detail section, one under
    ''' another; the five postal code and due date boxes stand side by side.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeCoverFields()
        Me.txtTitle = New DataDynamics.ActiveReports.TextBox()
        Me.BusinessNameCoverBox = New DataDynamics.ActiveReports.TextBox()
        Me.AddressCoverBox = New DataDynamics.ActiveReports.TextBox()
        Me.lblCustomerName = New DataDynamics.ActiveReports.Label()
        Me.CNameCoverBox = New DataDynamics.ActiveReports.TextBox()
        Me.CAddressCoverBox = New DataDynamics.ActiveReports.TextBox()
        Me.PostCode1Label = New DataDynamics.ActiveReports.Label()
        Me.PostCode2Label = New DataDynamics.ActiveReports.Label()
        Me.PostCode3Label = New DataDynamics.ActiveReports.Label()
        Me.PostCode4Label = New DataDynamics.ActiveReports.Label()
        Me.PostCode5Label = New DataDynamics.ActiveReports.Label()
        Me.InvoiceIdCover1Box = New DataDynamics.ActiveReports.TextBox()
        Me.txtPO_No = New DataDynamics.ActiveReports.TextBox()
        Me.lblDueDate1 = New DataDynamics.ActiveReports.Label()
        Me.lblDueDate2 = New DataDynamics.ActiveReports.Label()
        Me.lblDueDate3 = New DataDynamics.ActiveReports.Label()
        Me.lblDueDate4 = New DataDynamics.ActiveReports.Label()
        Me.lblDueDate5 = New DataDynamics.ActiveReports.Label()
        Me.txtShipVia = New DataDynamics.ActiveReports.TextBox()
        Me.txtAccountNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.lblSalesTaxBase = New DataDynamics.ActiveReports.Label()
        Me.txtSalesTaxBase = New DataDynamics.ActiveReports.TextBox()
        Me.lblDiscount = New DataDynamics.ActiveReports.Label()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.NetTotalBox = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceTotal = New DataDynamics.ActiveReports.TextBox()
        Me.rtfComment = New DataDynamics.ActiveReports.RichTextBox()
        Me.txtFooter = New DataDynamics.ActiveReports.TextBox()
        '
        'txtTitle
        '
        Me.txtTitle.Height = 0.25!
        Me.txtTitle.Left = 0.2!
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Top = 0.1!
        Me.txtTitle.Width = 6.0!
        '
        'BusinessNameCoverBox
        '
        Me.BusinessNameCoverBox.Height = 0.25!
        Me.BusinessNameCoverBox.Left = 0.2!
        Me.BusinessNameCoverBox.Name = "BusinessNameCoverBox"
        Me.BusinessNameCoverBox.Top = 0.4!
        Me.BusinessNameCoverBox.Width = 6.0!
        '
        'AddressCoverBox
        '
        Me.AddressCoverBox.Height = 0.25!
        Me.AddressCoverBox.Left = 0.2!
        Me.AddressCoverBox.Name = "AddressCoverBox"
        Me.AddressCoverBox.Top = 0.7!
        Me.AddressCoverBox.Width = 6.0!
        '
        'lblCustomerName
        '
        Me.lblCustomerName.Height = 0.25!
        Me.lblCustomerName.Left = 0.2!
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Top = 1.0!
        Me.lblCustomerName.Width = 6.0!
        '
        'CNameCoverBox
        '
        Me.CNameCoverBox.Height = 0.25!
        Me.CNameCoverBox.Left = 0.2!
        Me.CNameCoverBox.Name = "CNameCoverBox"
        Me.CNameCoverBox.Top = 1.3!
        Me.CNameCoverBox.Width = 6.0!
        '
        'CAddressCoverBox
        '
        Me.CAddressCoverBox.Height = 0.25!
        Me.CAddressCoverBox.Left = 0.2!
        Me.CAddressCoverBox.Name = "CAddressCoverBox"
        Me.CAddressCoverBox.Top = 1.6!
        Me.CAddressCoverBox.Width = 6.0!
        '
        'PostCode1Label
        '
        Me.PostCode1Label.Height = 0.25!
        Me.PostCode1Label.Left = 0.2!
        Me.PostCode1Label.Name = "PostCode1Label"
        Me.PostCode1Label.Top = 1.9!
        Me.PostCode1Label.Width = 0.25!
        '
        'PostCode2Label
        '
        Me.PostCode2Label.Height = 0.25!
        Me.PostCode2Label.Left = 0.5!
        Me.PostCode2Label.Name = "PostCode2Label"
        Me.PostCode2Label.Top = 1.9!
        Me.PostCode2Label.Width = 0.25!
        '
        'PostCode3Label
        '
        Me.PostCode3Label.Height = 0.25!
        Me.PostCode3Label.Left = 0.8!
        Me.PostCode3Label.Name = "PostCode3Label"
        Me.PostCode3Label.Top = 1.9!
        Me.PostCode3Label.Width = 0.25!
        '
        'PostCode4Label
        '
        Me.PostCode4Label.Height = 0.25!
        Me.PostCode4Label.Left = 1.1!
        Me.PostCode4Label.Name = "PostCode4Label"
        Me.PostCode4Label.Top = 1.9!
        Me.PostCode4Label.Width = 0.25!
        '
        'PostCode5Label
        '
        Me.PostCode5Label.Height = 0.25!
        Me.PostCode5Label.Left = 1.4!
        Me.PostCode5Label.Name = "PostCode5Label"
        Me.PostCode5Label.Top = 1.9!
        Me.PostCode5Label.Width = 0.25!
        '
        'InvoiceIdCover1Box
        '
        Me.InvoiceIdCover1Box.Height = 0.25!
        Me.InvoiceIdCover1Box.Left = 0.2!
        Me.InvoiceIdCover1Box.Name = "InvoiceIdCover1Box"
        Me.InvoiceIdCover1Box.Top = 2.2!
        Me.InvoiceIdCover1Box.Width = 6.0!
        '
        'txtPO_No
        '
        Me.txtPO_No.Height = 0.25!
        Me.txtPO_No.Left = 0.2!
        Me.txtPO_No.Name = "txtPO_No"
        Me.txtPO_No.Top = 2.5!
        Me.txtPO_No.Width = 6.0!
        '
        'lblDueDate1
        '
        Me.lblDueDate1.Height = 0.25!
        Me.lblDueDate1.Left = 0.2!
        Me.lblDueDate1.Name = "lblDueDate1"
        Me.lblDueDate1.Top = 2.8!
        Me.lblDueDate1.Width = 0.25!
        '
        'lblDueDate2
        '
        Me.lblDueDate2.Height = 0.25!
        Me.lblDueDate2.Left = 0.5!
        Me.lblDueDate2.Name = "lblDueDate2"
        Me.lblDueDate2.Top = 2.8!
        Me.lblDueDate2.Width = 0.25!
        '
        'lblDueDate3
        '
        Me.lblDueDate3.Height = 0.25!
        Me.lblDueDate3.Left = 0.8!
        Me.lblDueDate3.Name = "lblDueDate3"
        Me.lblDueDate3.Top = 2.8!
        Me.lblDueDate3.Width = 0.25!
        '
        'lblDueDate4
        '
        Me.lblDueDate4.Height = 0.25!
        Me.lblDueDate4.Left = 1.1!
        Me.lblDueDate4.Name = "lblDueDate4"
        Me.lblDueDate4.Top = 2.8!
        Me.lblDueDate4.Width = 0.25!
        '
        'lblDueDate5
        '
        Me.lblDueDate5.Height = 0.25!
        Me.lblDueDate5.Left = 1.4!
        Me.lblDueDate5.Name = "lblDueDate5"
        Me.lblDueDate5.Top = 2.8!
        Me.lblDueDate5.Width = 0.25!
        '
        'txtShipVia
        '
        Me.txtShipVia.Height = 0.25!
        Me.txtShipVia.Left = 0.2!
        Me.txtShipVia.Name = "txtShipVia"
        Me.txtShipVia.Top = 3.1!
        Me.txtShipVia.Width = 6.0!
        '
        'txtAccountNumber
        '
        Me.txtAccountNumber.Height = 0.25!
        Me.txtAccountNumber.Left = 0.2!
        Me.txtAccountNumber.Name = "txtAccountNumber"
        Me.txtAccountNumber.Top = 3.4!
        Me.txtAccountNumber.Width = 6.0!
        '
        'txtReference
        '
        Me.txtReference.Height = 0.25!
        Me.txtReference.Left = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Top = 3.7!
        Me.txtReference.Width = 6.0!
        '
        'txtDescription
        '
        Me.txtDescription.Height = 0.25!
        Me.txtDescription.Left = 0.2!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Top = 4.0!
        Me.txtDescription.Width = 6.0!
        '
        'lblSalesTaxBase
        '
        Me.lblSalesTaxBase.Height = 0.25!
        Me.lblSalesTaxBase.Left = 0.2!
        Me.lblSalesTaxBase.Name = "lblSalesTaxBase"
        Me.lblSalesTaxBase.Top = 4.3!
        Me.lblSalesTaxBase.Width = 6.0!
        '
        'txtSalesTaxBase
        '
        Me.txtSalesTaxBase.Height = 0.25!
        Me.txtSalesTaxBase.Left = 0.2!
        Me.txtSalesTaxBase.Name = "txtSalesTaxBase"
        Me.txtSalesTaxBase.Top = 4.6!
        Me.txtSalesTaxBase.Width = 6.0!
        '
        'lblDiscount
        '
        Me.lblDiscount.Height = 0.25!
        Me.lblDiscount.Left = 0.2!
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Top = 4.9!
        Me.lblDiscount.Width = 6.0!
        '
        'txtDiscount
        '
        Me.txtDiscount.Height = 0.25!
        Me.txtDiscount.Left = 0.2!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Top = 5.2!
        Me.txtDiscount.Width = 6.0!
        '
        'NetTotalBox
        '
        Me.NetTotalBox.Height = 0.25!
        Me.NetTotalBox.Left = 0.2!
        Me.NetTotalBox.Name = "NetTotalBox"
        Me.NetTotalBox.Top = 5.5!
        Me.NetTotalBox.Width = 6.0!
        '
        'txtInvoiceTotal
        '
        Me.txtInvoiceTotal.Height = 0.25!
        Me.txtInvoiceTotal.Left = 0.2!
        Me.txtInvoiceTotal.Name = "txtInvoiceTotal"
        Me.txtInvoiceTotal.Top = 5.8!
        Me.txtInvoiceTotal.Width = 6.0!
        '
        'rtfComment
        '
        Me.rtfComment.Height = 0.6!
        Me.rtfComment.Left = 0.2!
        Me.rtfComment.Name = "rtfComment"
        Me.rtfComment.Top = 6.1!
        Me.rtfComment.Width = 6.0!
        '
        'txtFooter
        '
        Me.txtFooter.Height = 0.25!
        Me.txtFooter.Left = 0.2!
        Me.txtFooter.Name = "txtFooter"
        Me.txtFooter.Top = 6.75!
        Me.txtFooter.Width = 6.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTitle, Me.BusinessNameCoverBox, Me.AddressCoverBox, Me.lblCustomerName, Me.CNameCoverBox, Me.CAddressCoverBox, Me.PostCode1Label, Me.PostCode2Label, Me.PostCode3Label, Me.PostCode4Label, Me.PostCode5Label, Me.InvoiceIdCover1Box, Me.txtPO_No, Me.lblDueDate1, Me.lblDueDate2, Me.lblDueDate3, Me.lblDueDate4, Me.lblDueDate5, Me.txtShipVia, Me.txtAccountNumber, Me.txtReference, Me.txtDescription, Me.lblSalesTaxBase, Me.txtSalesTaxBase, Me.lblDiscount, Me.txtDiscount, Me.NetTotalBox, Me.txtInvoiceTotal, Me.rtfComment, Me.txtFooter})
        If Me.Detail.Height < 7.15! Then Me.Detail.Height = 7.15!
    End Sub
End Class
