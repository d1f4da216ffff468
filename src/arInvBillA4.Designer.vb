Partial Public Class arInvBillA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents Label01 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Picture05 As DataDynamics.ActiveReports.Picture
    Private WithEvents Label06 As DataDynamics.ActiveReports.Label
    Private WithEvents Label07 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape14 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape15 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape24 As DataDynamics.ActiveReports.Shape
    Private WithEvents TextBox25 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label26 As DataDynamics.ActiveReports.Label
    Private WithEvents Label27 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox28 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label29 As DataDynamics.ActiveReports.Label
    Private WithEvents Label30 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox31 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label32 As DataDynamics.ActiveReports.Label
    Private WithEvents Label33 As DataDynamics.ActiveReports.Label
    Private WithEvents Label34 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox35 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label36 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox37 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label38 As DataDynamics.ActiveReports.Label
    Private WithEvents Label39 As DataDynamics.ActiveReports.Label
    Private WithEvents Label40 As DataDynamics.ActiveReports.Label
    Private WithEvents Label41 As DataDynamics.ActiveReports.Label
    Private WithEvents CrossSectionBox42 As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents Label43 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox44 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox45 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox46 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox47 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox48 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line49 As DataDynamics.ActiveReports.Line
    Private WithEvents Label50 As DataDynamics.ActiveReports.Label
    Private WithEvents Line51 As DataDynamics.ActiveReports.Line
    Private WithEvents CrossSectionLine52 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine53 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine54 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine55 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine56 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents Label57 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox58 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label59 As DataDynamics.ActiveReports.Label
    Private WithEvents Line60 As DataDynamics.ActiveReports.Line
    Private WithEvents Barcode61 As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReportInfo62 As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents Line63 As DataDynamics.ActiveReports.Line
    Private WithEvents Label64 As DataDynamics.ActiveReports.Label

    Friend WithEvents TextBox49 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Picture
    Friend WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInstAddr1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtShowNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox26 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInstName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox27 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox92 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtShowDayInv As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDayMetInvDis As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDayMetInvDisshow As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox151 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceDocNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox9 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueBox22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFees As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtpartialFees As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPartialExpert As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvCurr As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvDisValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvAllTotalAfterDisc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvbuyDel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtbuyprice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtbuycur As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtsellprice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvcurrancy As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtArabicinvcurrancy As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOrderArabicDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDestinationcurr As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtArbInvCnvCurr As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalVAT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtArabicTotalVAT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtArabicTotwithTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtArabicTotalAftdiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashdiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashunit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashSum As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashTotValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashTotalDisc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashTotAfterDisc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashTotaftertax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvCashTotalValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvCashdiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvCashTotalAfterDisc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtinvCashAfterTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtinvCashTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashCurrancy As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtArabicinvCashcurrancy As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCurrencysym As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashOrderDiscValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOrderCashArabicDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashTotalVAT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtArabicCashTotalVAT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtArabicCashAfterTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtArabicCashAftDisccurrancy As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSliceCashQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents cellBuyPriceTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents cellBuyPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents cellSellPriceTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents cellSellPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents cellCashBuyPriceTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents cellCashBuyPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents cellCashSellPriceTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents cellCashSellPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents frmSliceCash As DataDynamics.ActiveReports.Shape

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.TextBox49 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.Label14 = New DataDynamics.ActiveReports.Picture()
        Me.TextBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.txtInstAddr1 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox23 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox44 = New DataDynamics.ActiveReports.TextBox()
        Me.txtShowNo = New DataDynamics.ActiveReports.TextBox()
        Me.Label40 = New DataDynamics.ActiveReports.Label()
        Me.TextBox26 = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtInstName = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox27 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox46 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox92 = New DataDynamics.ActiveReports.TextBox()
        Me.txtShowDayInv = New DataDynamics.ActiveReports.TextBox()
        Me.Label37 = New DataDynamics.ActiveReports.Label()
        Me.txtDayMetInvDis = New DataDynamics.ActiveReports.TextBox()
        Me.txtDayMetInvDisshow = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox151 = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceDocNo = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox2 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox3 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox4 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox5 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox6 = New DataDynamics.ActiveReports.TextBox()
        Me.BusinessBox = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox7 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox8 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox9 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox10 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox11 = New DataDynamics.ActiveReports.TextBox()
        Me.DateDueBox = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox12 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox13 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox14 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.InvoiceDueDateBox = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox18 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox19 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox20 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox21 = New DataDynamics.ActiveReports.TextBox()
        Me.ValueBox22 = New DataDynamics.ActiveReports.TextBox()
        Me.ConditionBox = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtBillNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtBillDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtFees = New DataDynamics.ActiveReports.TextBox()
        Me.txtpartialFees = New DataDynamics.ActiveReports.TextBox()
        Me.txtPartialExpert = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvCurr = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvDisValue = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvAllTotalAfterDisc = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvbuyDel = New DataDynamics.ActiveReports.TextBox()
        Me.txtbuyprice = New DataDynamics.ActiveReports.TextBox()
        Me.txtbuycur = New DataDynamics.ActiveReports.TextBox()
        Me.txtsellprice = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvcurrancy = New DataDynamics.ActiveReports.TextBox()
        Me.txtArabicinvcurrancy = New DataDynamics.ActiveReports.TextBox()
        Me.txtOrderArabicDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDestinationcurr = New DataDynamics.ActiveReports.TextBox()
        Me.txtArbInvCnvCurr = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalVAT = New DataDynamics.ActiveReports.TextBox()
        Me.txtArabicTotalVAT = New DataDynamics.ActiveReports.TextBox()
        Me.txtArabicTotwithTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtArabicTotalAftdiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashdiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashunit = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashSum = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashTotValue = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashTotalDisc = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashTotAfterDisc = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashTotaftertax = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvCashTotalValue = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvCashdiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvCashTotalAfterDisc = New DataDynamics.ActiveReports.TextBox()
        Me.txtinvCashAfterTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtinvCashTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashCurrancy = New DataDynamics.ActiveReports.TextBox()
        Me.txtArabicinvCashcurrancy = New DataDynamics.ActiveReports.TextBox()
        Me.txtCurrencysym = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashOrderDiscValue = New DataDynamics.ActiveReports.TextBox()
        Me.txtOrderCashArabicDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashTotalVAT = New DataDynamics.ActiveReports.TextBox()
        Me.txtArabicCashTotalVAT = New DataDynamics.ActiveReports.TextBox()
        Me.txtArabicCashAfterTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtArabicCashAftDisccurrancy = New DataDynamics.ActiveReports.TextBox()
        Me.txtSliceCashQty = New DataDynamics.ActiveReports.TextBox()
        Me.cellBuyPriceTitle = New DataDynamics.ActiveReports.Label()
        Me.cellBuyPrice = New DataDynamics.ActiveReports.TextBox()
        Me.cellSellPriceTitle = New DataDynamics.ActiveReports.Label()
        Me.cellSellPrice = New DataDynamics.ActiveReports.TextBox()
        Me.cellCashBuyPriceTitle = New DataDynamics.ActiveReports.Label()
        Me.cellCashBuyPrice = New DataDynamics.ActiveReports.TextBox()
        Me.cellCashSellPriceTitle = New DataDynamics.ActiveReports.Label()
        Me.cellCashSellPrice = New DataDynamics.ActiveReports.TextBox()
        Me.frmSliceCash = New DataDynamics.ActiveReports.Shape()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox49, Me.TextBox1, Me.Label14, Me.TextBox17, Me.txtInstAddr1, Me.TextBox23, Me.TextBox44, Me.txtShowNo, Me.Label40, Me.TextBox26, Me.txtEventName, Me.txtInstName, Me.TextBox15, Me.TextBox27, Me.TextBox46, Me.TextBox92, Me.txtShowDayInv, Me.Label37, Me.txtDayMetInvDis, Me.txtDayMetInvDisshow, Me.TextBox151, Me.txtInvoiceDocNo, Me.ValueBox1, Me.ValueBox2, Me.ValueBox3, Me.ValueBox4, Me.ValueBox5, Me.ValueBox6, Me.BusinessBox, Me.ValueBox7, Me.ValueBox8, Me.ValueBox9, Me.ValueBox10, Me.ValueBox11, Me.DateDueBox, Me.ValueBox12, Me.ValueBox13, Me.ValueBox14, Me.ValueBox15, Me.InvoiceDueDateBox, Me.ValueBox16, Me.ValueBox17, Me.ValueBox18, Me.ValueBox19, Me.ValueBox20, Me.ValueBox21, Me.ValueBox22, Me.ConditionBox})
        Me.PageHeader1.Height = 3.52!
        Me.PageHeader1.Name = "PageHeader1"
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Left = 0.00!
        Me.TextBox49.Top = 0.00!
        Me.TextBox49.Width = 2.40!
        Me.TextBox49.Height = 0.2!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Left = 2.50!
        Me.TextBox1.Top = 0.00!
        Me.TextBox1.Width = 2.40!
        Me.TextBox1.Height = 0.2!
        Me.Label14.Name = "Label14"
        Me.Label14.Left = 5.00!
        Me.Label14.Top = 0.00!
        Me.Label14.Width = 2.40!
        Me.Label14.Height = 0.2!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Left = 0.00!
        Me.TextBox17.Top = 0.22!
        Me.TextBox17.Width = 2.40!
        Me.TextBox17.Height = 0.2!
        Me.txtInstAddr1.Name = "txtInstAddr1"
        Me.txtInstAddr1.Left = 2.50!
        Me.txtInstAddr1.Top = 0.22!
        Me.txtInstAddr1.Width = 2.40!
        Me.txtInstAddr1.Height = 0.2!
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Left = 5.00!
        Me.TextBox23.Top = 0.22!
        Me.TextBox23.Width = 2.40!
        Me.TextBox23.Height = 0.2!
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Left = 0.00!
        Me.TextBox44.Top = 0.44!
        Me.TextBox44.Width = 2.40!
        Me.TextBox44.Height = 0.2!
        Me.txtShowNo.Name = "txtShowNo"
        Me.txtShowNo.Left = 2.50!
        Me.txtShowNo.Top = 0.44!
        Me.txtShowNo.Width = 2.40!
        Me.txtShowNo.Height = 0.2!
        Me.Label40.Name = "Label40"
        Me.Label40.Left = 5.00!
        Me.Label40.Top = 0.44!
        Me.Label40.Width = 2.40!
        Me.Label40.Height = 0.2!
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Left = 0.00!
        Me.TextBox26.Top = 0.66!
        Me.TextBox26.Width = 2.40!
        Me.TextBox26.Height = 0.2!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Left = 2.50!
        Me.txtEventName.Top = 0.66!
        Me.txtEventName.Width = 2.40!
        Me.txtEventName.Height = 0.2!
        Me.txtInstName.Name = "txtInstName"
        Me.txtInstName.Left = 5.00!
        Me.txtInstName.Top = 0.66!
        Me.txtInstName.Width = 2.40!
        Me.txtInstName.Height = 0.2!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Left = 0.00!
        Me.TextBox15.Top = 0.88!
        Me.TextBox15.Width = 2.40!
        Me.TextBox15.Height = 0.2!
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Left = 2.50!
        Me.TextBox27.Top = 0.88!
        Me.TextBox27.Width = 2.40!
        Me.TextBox27.Height = 0.2!
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Left = 5.00!
        Me.TextBox46.Top = 0.88!
        Me.TextBox46.Width = 2.40!
        Me.TextBox46.Height = 0.2!
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Left = 0.00!
        Me.TextBox92.Top = 1.10!
        Me.TextBox92.Width = 2.40!
        Me.TextBox92.Height = 0.2!
        Me.txtShowDayInv.Name = "txtShowDayInv"
        Me.txtShowDayInv.Left = 2.50!
        Me.txtShowDayInv.Top = 1.10!
        Me.txtShowDayInv.Width = 2.40!
        Me.txtShowDayInv.Height = 0.2!
        Me.Label37.Name = "Label37"
        Me.Label37.Left = 5.00!
        Me.Label37.Top = 1.10!
        Me.Label37.Width = 2.40!
        Me.Label37.Height = 0.2!
        Me.txtDayMetInvDis.Name = "txtDayMetInvDis"
        Me.txtDayMetInvDis.Left = 0.00!
        Me.txtDayMetInvDis.Top = 1.32!
        Me.txtDayMetInvDis.Width = 2.40!
        Me.txtDayMetInvDis.Height = 0.2!
        Me.txtDayMetInvDisshow.Name = "txtDayMetInvDisshow"
        Me.txtDayMetInvDisshow.Left = 2.50!
        Me.txtDayMetInvDisshow.Top = 1.32!
        Me.txtDayMetInvDisshow.Width = 2.40!
        Me.txtDayMetInvDisshow.Height = 0.2!
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Left = 5.00!
        Me.TextBox151.Top = 1.32!
        Me.TextBox151.Width = 2.40!
        Me.TextBox151.Height = 0.2!
        Me.txtInvoiceDocNo.Name = "txtInvoiceDocNo"
        Me.txtInvoiceDocNo.Left = 0.00!
        Me.txtInvoiceDocNo.Top = 1.54!
        Me.txtInvoiceDocNo.Width = 2.40!
        Me.txtInvoiceDocNo.Height = 0.2!
        Me.ValueBox1.Name = "ValueBox1"
        Me.ValueBox1.Left = 2.50!
        Me.ValueBox1.Top = 1.54!
        Me.ValueBox1.Width = 2.40!
        Me.ValueBox1.Height = 0.2!
        Me.ValueBox2.Name = "ValueBox2"
        Me.ValueBox2.Left = 5.00!
        Me.ValueBox2.Top = 1.54!
        Me.ValueBox2.Width = 2.40!
        Me.ValueBox2.Height = 0.2!
        Me.ValueBox3.Name = "ValueBox3"
        Me.ValueBox3.Left = 0.00!
        Me.ValueBox3.Top = 1.76!
        Me.ValueBox3.Width = 2.40!
        Me.ValueBox3.Height = 0.2!
        Me.ValueBox4.Name = "ValueBox4"
        Me.ValueBox4.Left = 2.50!
        Me.ValueBox4.Top = 1.76!
        Me.ValueBox4.Width = 2.40!
        Me.ValueBox4.Height = 0.2!
        Me.ValueBox5.Name = "ValueBox5"
        Me.ValueBox5.Left = 5.00!
        Me.ValueBox5.Top = 1.76!
        Me.ValueBox5.Width = 2.40!
        Me.ValueBox5.Height = 0.2!
        Me.ValueBox6.Name = "ValueBox6"
        Me.ValueBox6.Left = 0.00!
        Me.ValueBox6.Top = 1.98!
        Me.ValueBox6.Width = 2.40!
        Me.ValueBox6.Height = 0.2!
        Me.BusinessBox.Name = "BusinessBox"
        Me.BusinessBox.Left = 2.50!
        Me.BusinessBox.Top = 1.98!
        Me.BusinessBox.Width = 2.40!
        Me.BusinessBox.Height = 0.2!
        Me.ValueBox7.Name = "ValueBox7"
        Me.ValueBox7.Left = 5.00!
        Me.ValueBox7.Top = 1.98!
        Me.ValueBox7.Width = 2.40!
        Me.ValueBox7.Height = 0.2!
        Me.ValueBox8.Name = "ValueBox8"
        Me.ValueBox8.Left = 0.00!
        Me.ValueBox8.Top = 2.20!
        Me.ValueBox8.Width = 2.40!
        Me.ValueBox8.Height = 0.2!
        Me.ValueBox9.Name = "ValueBox9"
        Me.ValueBox9.Left = 2.50!
        Me.ValueBox9.Top = 2.20!
        Me.ValueBox9.Width = 2.40!
        Me.ValueBox9.Height = 0.2!
        Me.ValueBox10.Name = "ValueBox10"
        Me.ValueBox10.Left = 5.00!
        Me.ValueBox10.Top = 2.20!
        Me.ValueBox10.Width = 2.40!
        Me.ValueBox10.Height = 0.2!
        Me.ValueBox11.Name = "ValueBox11"
        Me.ValueBox11.Left = 0.00!
        Me.ValueBox11.Top = 2.42!
        Me.ValueBox11.Width = 2.40!
        Me.ValueBox11.Height = 0.2!
        Me.DateDueBox.Name = "DateDueBox"
        Me.DateDueBox.Left = 2.50!
        Me.DateDueBox.Top = 2.42!
        Me.DateDueBox.Width = 2.40!
        Me.DateDueBox.Height = 0.2!
        Me.ValueBox12.Name = "ValueBox12"
        Me.ValueBox12.Left = 5.00!
        Me.ValueBox12.Top = 2.42!
        Me.ValueBox12.Width = 2.40!
        Me.ValueBox12.Height = 0.2!
        Me.ValueBox13.Name = "ValueBox13"
        Me.ValueBox13.Left = 0.00!
        Me.ValueBox13.Top = 2.64!
        Me.ValueBox13.Width = 2.40!
        Me.ValueBox13.Height = 0.2!
        Me.ValueBox14.Name = "ValueBox14"
        Me.ValueBox14.Left = 2.50!
        Me.ValueBox14.Top = 2.64!
        Me.ValueBox14.Width = 2.40!
        Me.ValueBox14.Height = 0.2!
        Me.ValueBox15.Name = "ValueBox15"
        Me.ValueBox15.Left = 5.00!
        Me.ValueBox15.Top = 2.64!
        Me.ValueBox15.Width = 2.40!
        Me.ValueBox15.Height = 0.2!
        Me.InvoiceDueDateBox.Name = "InvoiceDueDateBox"
        Me.InvoiceDueDateBox.Left = 0.00!
        Me.InvoiceDueDateBox.Top = 2.86!
        Me.InvoiceDueDateBox.Width = 2.40!
        Me.InvoiceDueDateBox.Height = 0.2!
        Me.ValueBox16.Name = "ValueBox16"
        Me.ValueBox16.Left = 2.50!
        Me.ValueBox16.Top = 2.86!
        Me.ValueBox16.Width = 2.40!
        Me.ValueBox16.Height = 0.2!
        Me.ValueBox17.Name = "ValueBox17"
        Me.ValueBox17.Left = 5.00!
        Me.ValueBox17.Top = 2.86!
        Me.ValueBox17.Width = 2.40!
        Me.ValueBox17.Height = 0.2!
        Me.ValueBox18.Name = "ValueBox18"
        Me.ValueBox18.Left = 0.00!
        Me.ValueBox18.Top = 3.08!
        Me.ValueBox18.Width = 2.40!
        Me.ValueBox18.Height = 0.2!
        Me.ValueBox19.Name = "ValueBox19"
        Me.ValueBox19.Left = 2.50!
        Me.ValueBox19.Top = 3.08!
        Me.ValueBox19.Width = 2.40!
        Me.ValueBox19.Height = 0.2!
        Me.ValueBox20.Name = "ValueBox20"
        Me.ValueBox20.Left = 5.00!
        Me.ValueBox20.Top = 3.08!
        Me.ValueBox20.Width = 2.40!
        Me.ValueBox20.Height = 0.2!
        Me.ValueBox21.Name = "ValueBox21"
        Me.ValueBox21.Left = 0.00!
        Me.ValueBox21.Top = 3.30!
        Me.ValueBox21.Width = 2.40!
        Me.ValueBox21.Height = 0.2!
        Me.ValueBox22.Name = "ValueBox22"
        Me.ValueBox22.Left = 2.50!
        Me.ValueBox22.Top = 3.30!
        Me.ValueBox22.Width = 2.40!
        Me.ValueBox22.Height = 0.2!
        Me.ConditionBox.Name = "ConditionBox"
        Me.ConditionBox.Left = 5.00!
        Me.ConditionBox.Top = 3.30!
        Me.ConditionBox.Width = 2.40!
        Me.ConditionBox.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtLineNumber, Me.txtBillNumber, Me.txtBillDate, Me.txtPaymentDate, Me.txtFees, Me.txtpartialFees, Me.txtPartialExpert})
        Me.Detail1.Height = 0.22!
        Me.Detail1.Name = "Detail1"
        Me.txtLineNumber.Name = "txtLineNumber"
        Me.txtLineNumber.Left = 0.00!
        Me.txtLineNumber.Top = 0.00!
        Me.txtLineNumber.Width = 1.00!
        Me.txtLineNumber.Height = 0.2!
        Me.txtBillNumber.Name = "txtBillNumber"
        Me.txtBillNumber.Left = 1.05!
        Me.txtBillNumber.Top = 0.00!
        Me.txtBillNumber.Width = 1.00!
        Me.txtBillNumber.Height = 0.2!
        Me.txtBillDate.Name = "txtBillDate"
        Me.txtBillDate.Left = 2.10!
        Me.txtBillDate.Top = 0.00!
        Me.txtBillDate.Width = 1.00!
        Me.txtBillDate.Height = 0.2!
        Me.txtPaymentDate.Name = "txtPaymentDate"
        Me.txtPaymentDate.Left = 3.15!
        Me.txtPaymentDate.Top = 0.00!
        Me.txtPaymentDate.Width = 1.00!
        Me.txtPaymentDate.Height = 0.2!
        Me.txtFees.Name = "txtFees"
        Me.txtFees.Left = 4.20!
        Me.txtFees.Top = 0.00!
        Me.txtFees.Width = 1.00!
        Me.txtFees.Height = 0.2!
        Me.txtpartialFees.Name = "txtpartialFees"
        Me.txtpartialFees.Left = 5.25!
        Me.txtpartialFees.Top = 0.00!
        Me.txtpartialFees.Width = 1.00!
        Me.txtpartialFees.Height = 0.2!
        Me.txtPartialExpert.Name = "txtPartialExpert"
        Me.txtPartialExpert.Left = 6.30!
        Me.txtPartialExpert.Top = 0.00!
        Me.txtPartialExpert.Width = 1.00!
        Me.txtPartialExpert.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtInvCurr, Me.txtInvDisValue, Me.txtInvAllTotalAfterDisc, Me.txtInvbuyDel, Me.txtbuyprice, Me.txtbuycur, Me.txtsellprice, Me.txtInvcurrancy, Me.txtArabicinvcurrancy, Me.txtOrderArabicDiscount, Me.txtDestinationcurr, Me.txtArbInvCnvCurr, Me.txtTotalVAT, Me.txtArabicTotalVAT, Me.txtArabicTotwithTax, Me.txtArabicTotalAftdiscount, Me.txtCashTax, Me.txtCashdiscount, Me.txtCashunit, Me.txtCashSum, Me.txtCashTotValue, Me.txtCashTotalDisc, Me.txtCashTotAfterDisc, Me.txtCashTotaftertax, Me.txtInvCashTotalValue, Me.txtInvCashdiscount, Me.txtInvCashTotalAfterDisc, Me.txtinvCashAfterTax, Me.txtinvCashTax, Me.txtCashCurrancy, Me.txtArabicinvCashcurrancy, Me.txtCurrencysym, Me.txtCashOrderDiscValue, Me.txtOrderCashArabicDiscount, Me.txtCashTotalVAT, Me.txtArabicCashTotalVAT, Me.txtArabicCashAfterTax, Me.txtArabicCashAftDisccurrancy, Me.txtSliceCashQty, Me.cellBuyPriceTitle, Me.cellBuyPrice, Me.cellSellPriceTitle, Me.cellSellPrice, Me.cellCashBuyPriceTitle, Me.cellCashBuyPrice, Me.cellCashSellPriceTitle, Me.cellCashSellPrice, Me.frmSliceCash})
        Me.PageFooter1.Height = 3.52!
        Me.PageFooter1.Name = "PageFooter1"
        Me.txtInvCurr.Name = "txtInvCurr"
        Me.txtInvCurr.Left = 0.00!
        Me.txtInvCurr.Top = 0.00!
        Me.txtInvCurr.Width = 2.40!
        Me.txtInvCurr.Height = 0.2!
        Me.txtInvDisValue.Name = "txtInvDisValue"
        Me.txtInvDisValue.Left = 2.50!
        Me.txtInvDisValue.Top = 0.00!
        Me.txtInvDisValue.Width = 2.40!
        Me.txtInvDisValue.Height = 0.2!
        Me.txtInvAllTotalAfterDisc.Name = "txtInvAllTotalAfterDisc"
        Me.txtInvAllTotalAfterDisc.Left = 5.00!
        Me.txtInvAllTotalAfterDisc.Top = 0.00!
        Me.txtInvAllTotalAfterDisc.Width = 2.40!
        Me.txtInvAllTotalAfterDisc.Height = 0.2!
        Me.txtInvbuyDel.Name = "txtInvbuyDel"
        Me.txtInvbuyDel.Left = 0.00!
        Me.txtInvbuyDel.Top = 0.22!
        Me.txtInvbuyDel.Width = 2.40!
        Me.txtInvbuyDel.Height = 0.2!
        Me.txtbuyprice.Name = "txtbuyprice"
        Me.txtbuyprice.Left = 2.50!
        Me.txtbuyprice.Top = 0.22!
        Me.txtbuyprice.Width = 2.40!
        Me.txtbuyprice.Height = 0.2!
        Me.txtbuycur.Name = "txtbuycur"
        Me.txtbuycur.Left = 5.00!
        Me.txtbuycur.Top = 0.22!
        Me.txtbuycur.Width = 2.40!
        Me.txtbuycur.Height = 0.2!
        Me.txtsellprice.Name = "txtsellprice"
        Me.txtsellprice.Left = 0.00!
        Me.txtsellprice.Top = 0.44!
        Me.txtsellprice.Width = 2.40!
        Me.txtsellprice.Height = 0.2!
        Me.txtInvcurrancy.Name = "txtInvcurrancy"
        Me.txtInvcurrancy.Left = 2.50!
        Me.txtInvcurrancy.Top = 0.44!
        Me.txtInvcurrancy.Width = 2.40!
        Me.txtInvcurrancy.Height = 0.2!
        Me.txtArabicinvcurrancy.Name = "txtArabicinvcurrancy"
        Me.txtArabicinvcurrancy.Left = 5.00!
        Me.txtArabicinvcurrancy.Top = 0.44!
        Me.txtArabicinvcurrancy.Width = 2.40!
        Me.txtArabicinvcurrancy.Height = 0.2!
        Me.txtOrderArabicDiscount.Name = "txtOrderArabicDiscount"
        Me.txtOrderArabicDiscount.Left = 0.00!
        Me.txtOrderArabicDiscount.Top = 0.66!
        Me.txtOrderArabicDiscount.Width = 2.40!
        Me.txtOrderArabicDiscount.Height = 0.2!
        Me.txtDestinationcurr.Name = "txtDestinationcurr"
        Me.txtDestinationcurr.Left = 2.50!
        Me.txtDestinationcurr.Top = 0.66!
        Me.txtDestinationcurr.Width = 2.40!
        Me.txtDestinationcurr.Height = 0.2!
        Me.txtArbInvCnvCurr.Name = "txtArbInvCnvCurr"
        Me.txtArbInvCnvCurr.Left = 5.00!
        Me.txtArbInvCnvCurr.Top = 0.66!
        Me.txtArbInvCnvCurr.Width = 2.40!
        Me.txtArbInvCnvCurr.Height = 0.2!
        Me.txtTotalVAT.Name = "txtTotalVAT"
        Me.txtTotalVAT.Left = 0.00!
        Me.txtTotalVAT.Top = 0.88!
        Me.txtTotalVAT.Width = 2.40!
        Me.txtTotalVAT.Height = 0.2!
        Me.txtArabicTotalVAT.Name = "txtArabicTotalVAT"
        Me.txtArabicTotalVAT.Left = 2.50!
        Me.txtArabicTotalVAT.Top = 0.88!
        Me.txtArabicTotalVAT.Width = 2.40!
        Me.txtArabicTotalVAT.Height = 0.2!
        Me.txtArabicTotwithTax.Name = "txtArabicTotwithTax"
        Me.txtArabicTotwithTax.Left = 5.00!
        Me.txtArabicTotwithTax.Top = 0.88!
        Me.txtArabicTotwithTax.Width = 2.40!
        Me.txtArabicTotwithTax.Height = 0.2!
        Me.txtArabicTotalAftdiscount.Name = "txtArabicTotalAftdiscount"
        Me.txtArabicTotalAftdiscount.Left = 0.00!
        Me.txtArabicTotalAftdiscount.Top = 1.10!
        Me.txtArabicTotalAftdiscount.Width = 2.40!
        Me.txtArabicTotalAftdiscount.Height = 0.2!
        Me.txtCashTax.Name = "txtCashTax"
        Me.txtCashTax.Left = 2.50!
        Me.txtCashTax.Top = 1.10!
        Me.txtCashTax.Width = 2.40!
        Me.txtCashTax.Height = 0.2!
        Me.txtCashdiscount.Name = "txtCashdiscount"
        Me.txtCashdiscount.Left = 5.00!
        Me.txtCashdiscount.Top = 1.10!
        Me.txtCashdiscount.Width = 2.40!
        Me.txtCashdiscount.Height = 0.2!
        Me.txtCashunit.Name = "txtCashunit"
        Me.txtCashunit.Left = 0.00!
        Me.txtCashunit.Top = 1.32!
        Me.txtCashunit.Width = 2.40!
        Me.txtCashunit.Height = 0.2!
        Me.txtCashSum.Name = "txtCashSum"
        Me.txtCashSum.Left = 2.50!
        Me.txtCashSum.Top = 1.32!
        Me.txtCashSum.Width = 2.40!
        Me.txtCashSum.Height = 0.2!
        Me.txtCashTotValue.Name = "txtCashTotValue"
        Me.txtCashTotValue.Left = 5.00!
        Me.txtCashTotValue.Top = 1.32!
        Me.txtCashTotValue.Width = 2.40!
        Me.txtCashTotValue.Height = 0.2!
        Me.txtCashTotalDisc.Name = "txtCashTotalDisc"
        Me.txtCashTotalDisc.Left = 0.00!
        Me.txtCashTotalDisc.Top = 1.54!
        Me.txtCashTotalDisc.Width = 2.40!
        Me.txtCashTotalDisc.Height = 0.2!
        Me.txtCashTotAfterDisc.Name = "txtCashTotAfterDisc"
        Me.txtCashTotAfterDisc.Left = 2.50!
        Me.txtCashTotAfterDisc.Top = 1.54!
        Me.txtCashTotAfterDisc.Width = 2.40!
        Me.txtCashTotAfterDisc.Height = 0.2!
        Me.txtCashTotaftertax.Name = "txtCashTotaftertax"
        Me.txtCashTotaftertax.Left = 5.00!
        Me.txtCashTotaftertax.Top = 1.54!
        Me.txtCashTotaftertax.Width = 2.40!
        Me.txtCashTotaftertax.Height = 0.2!
        Me.txtInvCashTotalValue.Name = "txtInvCashTotalValue"
        Me.txtInvCashTotalValue.Left = 0.00!
        Me.txtInvCashTotalValue.Top = 1.76!
        Me.txtInvCashTotalValue.Width = 2.40!
        Me.txtInvCashTotalValue.Height = 0.2!
        Me.txtInvCashdiscount.Name = "txtInvCashdiscount"
        Me.txtInvCashdiscount.Left = 2.50!
        Me.txtInvCashdiscount.Top = 1.76!
        Me.txtInvCashdiscount.Width = 2.40!
        Me.txtInvCashdiscount.Height = 0.2!
        Me.txtInvCashTotalAfterDisc.Name = "txtInvCashTotalAfterDisc"
        Me.txtInvCashTotalAfterDisc.Left = 5.00!
        Me.txtInvCashTotalAfterDisc.Top = 1.76!
        Me.txtInvCashTotalAfterDisc.Width = 2.40!
        Me.txtInvCashTotalAfterDisc.Height = 0.2!
        Me.txtinvCashAfterTax.Name = "txtinvCashAfterTax"
        Me.txtinvCashAfterTax.Left = 0.00!
        Me.txtinvCashAfterTax.Top = 1.98!
        Me.txtinvCashAfterTax.Width = 2.40!
        Me.txtinvCashAfterTax.Height = 0.2!
        Me.txtinvCashTax.Name = "txtinvCashTax"
        Me.txtinvCashTax.Left = 2.50!
        Me.txtinvCashTax.Top = 1.98!
        Me.txtinvCashTax.Width = 2.40!
        Me.txtinvCashTax.Height = 0.2!
        Me.txtCashCurrancy.Name = "txtCashCurrancy"
        Me.txtCashCurrancy.Left = 5.00!
        Me.txtCashCurrancy.Top = 1.98!
        Me.txtCashCurrancy.Width = 2.40!
        Me.txtCashCurrancy.Height = 0.2!
        Me.txtArabicinvCashcurrancy.Name = "txtArabicinvCashcurrancy"
        Me.txtArabicinvCashcurrancy.Left = 0.00!
        Me.txtArabicinvCashcurrancy.Top = 2.20!
        Me.txtArabicinvCashcurrancy.Width = 2.40!
        Me.txtArabicinvCashcurrancy.Height = 0.2!
        Me.txtCurrencysym.Name = "txtCurrencysym"
        Me.txtCurrencysym.Left = 2.50!
        Me.txtCurrencysym.Top = 2.20!
        Me.txtCurrencysym.Width = 2.40!
        Me.txtCurrencysym.Height = 0.2!
        Me.txtCashOrderDiscValue.Name = "txtCashOrderDiscValue"
        Me.txtCashOrderDiscValue.Left = 5.00!
        Me.txtCashOrderDiscValue.Top = 2.20!
        Me.txtCashOrderDiscValue.Width = 2.40!
        Me.txtCashOrderDiscValue.Height = 0.2!
        Me.txtOrderCashArabicDiscount.Name = "txtOrderCashArabicDiscount"
        Me.txtOrderCashArabicDiscount.Left = 0.00!
        Me.txtOrderCashArabicDiscount.Top = 2.42!
        Me.txtOrderCashArabicDiscount.Width = 2.40!
        Me.txtOrderCashArabicDiscount.Height = 0.2!
        Me.txtCashTotalVAT.Name = "txtCashTotalVAT"
        Me.txtCashTotalVAT.Left = 2.50!
        Me.txtCashTotalVAT.Top = 2.42!
        Me.txtCashTotalVAT.Width = 2.40!
        Me.txtCashTotalVAT.Height = 0.2!
        Me.txtArabicCashTotalVAT.Name = "txtArabicCashTotalVAT"
        Me.txtArabicCashTotalVAT.Left = 5.00!
        Me.txtArabicCashTotalVAT.Top = 2.42!
        Me.txtArabicCashTotalVAT.Width = 2.40!
        Me.txtArabicCashTotalVAT.Height = 0.2!
        Me.txtArabicCashAfterTax.Name = "txtArabicCashAfterTax"
        Me.txtArabicCashAfterTax.Left = 0.00!
        Me.txtArabicCashAfterTax.Top = 2.64!
        Me.txtArabicCashAfterTax.Width = 2.40!
        Me.txtArabicCashAfterTax.Height = 0.2!
        Me.txtArabicCashAftDisccurrancy.Name = "txtArabicCashAftDisccurrancy"
        Me.txtArabicCashAftDisccurrancy.Left = 2.50!
        Me.txtArabicCashAftDisccurrancy.Top = 2.64!
        Me.txtArabicCashAftDisccurrancy.Width = 2.40!
        Me.txtArabicCashAftDisccurrancy.Height = 0.2!
        Me.txtSliceCashQty.Name = "txtSliceCashQty"
        Me.txtSliceCashQty.Left = 5.00!
        Me.txtSliceCashQty.Top = 2.64!
        Me.txtSliceCashQty.Width = 2.40!
        Me.txtSliceCashQty.Height = 0.2!
        Me.cellBuyPriceTitle.Name = "cellBuyPriceTitle"
        Me.cellBuyPriceTitle.Left = 0.00!
        Me.cellBuyPriceTitle.Top = 2.86!
        Me.cellBuyPriceTitle.Width = 2.40!
        Me.cellBuyPriceTitle.Height = 0.2!
        Me.cellBuyPrice.Name = "cellBuyPrice"
        Me.cellBuyPrice.Left = 2.50!
        Me.cellBuyPrice.Top = 2.86!
        Me.cellBuyPrice.Width = 2.40!
        Me.cellBuyPrice.Height = 0.2!
        Me.cellSellPriceTitle.Name = "cellSellPriceTitle"
        Me.cellSellPriceTitle.Left = 5.00!
        Me.cellSellPriceTitle.Top = 2.86!
        Me.cellSellPriceTitle.Width = 2.40!
        Me.cellSellPriceTitle.Height = 0.2!
        Me.cellSellPrice.Name = "cellSellPrice"
        Me.cellSellPrice.Left = 0.00!
        Me.cellSellPrice.Top = 3.08!
        Me.cellSellPrice.Width = 2.40!
        Me.cellSellPrice.Height = 0.2!
        Me.cellCashBuyPriceTitle.Name = "cellCashBuyPriceTitle"
        Me.cellCashBuyPriceTitle.Left = 2.50!
        Me.cellCashBuyPriceTitle.Top = 3.08!
        Me.cellCashBuyPriceTitle.Width = 2.40!
        Me.cellCashBuyPriceTitle.Height = 0.2!
        Me.cellCashBuyPrice.Name = "cellCashBuyPrice"
        Me.cellCashBuyPrice.Left = 5.00!
        Me.cellCashBuyPrice.Top = 3.08!
        Me.cellCashBuyPrice.Width = 2.40!
        Me.cellCashBuyPrice.Height = 0.2!
        Me.cellCashSellPriceTitle.Name = "cellCashSellPriceTitle"
        Me.cellCashSellPriceTitle.Left = 0.00!
        Me.cellCashSellPriceTitle.Top = 3.30!
        Me.cellCashSellPriceTitle.Width = 2.40!
        Me.cellCashSellPriceTitle.Height = 0.2!
        Me.cellCashSellPrice.Name = "cellCashSellPrice"
        Me.cellCashSellPrice.Left = 2.50!
        Me.cellCashSellPrice.Top = 3.30!
        Me.cellCashSellPrice.Width = 2.40!
        Me.cellCashSellPrice.Height = 0.2!
        Me.frmSliceCash.Name = "frmSliceCash"
        Me.frmSliceCash.Left = 5.00!
        Me.frmSliceCash.Top = 3.30!
        Me.frmSliceCash.Width = 2.40!
        Me.frmSliceCash.Height = 0.2!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
