<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptA410
  Inherits DataDynamics.ActiveReports.ActiveReport

  Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
  ''' <summary>
  ''' Friend access lets other code in the same assembly set these controls between construction and
  ''' running the report, for example their text or visibility. Code outside the assembly cannot
  ''' reach them.
  ''' </summary>
  Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
  ''' <summary>
  ''' A Picture control holds an image rather than text, so it is filled through its image property
  ''' and not through Text like the TextBox fields around it.
  ''' </summary>
  Friend WithEvents imgLogo As DataDynamics.ActiveReports.Picture
  Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
  ''' <summary>
  ''' Amount, discount, price, item, description, quantity and unit each get their own TextBox.
  ''' Renaming or removing one means updating every place that refers to that field by name.
  ''' </summary>
  Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
  ''' <summary>
  ''' Shapes and lines only draw. They carry no data and feed nothing into the counters below.
  ''' </summary>
  Friend WithEvents shape2 As DataDynamics.ActiveReports.Shape
  Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
  Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
  Friend WithEvents shape3 As DataDynamics.ActiveReports.Shape
  Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
  Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
  Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
  Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
  Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
  Friend WithEvents label8 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
  Friend WithEvents label6 As DataDynamics.ActiveReports.Label
  Friend WithEvents label7 As DataDynamics.ActiveReports.Label
  Friend WithEvents label9 As DataDynamics.ActiveReports.Label
  Friend WithEvents label3 As DataDynamics.ActiveReports.Label
  Friend WithEvents label4 As DataDynamics.ActiveReports.Label
  ''' <summary>
  ''' txtBahtText is a TextBox like the amount fields, so it shows whatever string it is given.
  ''' Nothing in this class turns a number into that text.
  ''' </summary>
  Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblPayCheque As DataDynamics.ActiveReports.Label
  Friend WithEvents line41 As DataDynamics.ActiveReports.Line
  ''' <summary>
  ''' Cross-section lines start in one section and end in another, so moving or deleting a section
  ''' changes where they are drawn.
  ''' </summary>
  Friend WithEvents crossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
  ''' <summary>
  ''' Each of these cross-section lines is an independent field, so code has to name the exact one
  ''' it means.
  ''' </summary>
  Friend WithEvents crossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
  Friend WithEvents crossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
  Friend WithEvents crossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
  Friend WithEvents crossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
  Friend WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
  Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
  Friend WithEvents line5 As DataDynamics.ActiveReports.Line
  ''' <summary>
  ''' The Barcode control draws its value as a symbol rather than as printed text. It is a separate
  ''' object from the invoice TextBox, so setting one does not change the other.
  ''' </summary>
  Friend WithEvents barcodeInvoiceID As DataDynamics.ActiveReports.Barcode
  ''' <summary>
  ''' A ReportInfo control gets its content from the report engine while pages are generated, such
  ''' as a page number, instead of from a value assigned in code.
  ''' </summary>
  Friend WithEvents pageNoReportInfo As DataDynamics.ActiveReports.ReportInfo
  Friend WithEvents label46 As DataDynamics.ActiveReports.Label
  Friend WithEvents label44 As DataDynamics.ActiveReports.Label
  Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
  Friend WithEvents line36 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
  Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
  Friend WithEvents line4 As DataDynamics.ActiveReports.Line
  Friend WithEvents label33 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
  Friend WithEvents line9 As DataDynamics.ActiveReports.Line
  ''' <summary>
  ''' These Picture fields sit beside the authorized and payee labels, and each holds its own image,
  ''' independent of imgLogo.
  ''' </summary>
  Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
  Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
  Friend WithEvents label1 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
  Friend WithEvents shape1 As DataDynamics.ActiveReports.Shape
  Friend WithEvents line2 As DataDynamics.ActiveReports.Line
  Friend WithEvents line6 As DataDynamics.ActiveReports.Line
  Friend WithEvents label2 As DataDynamics.ActiveReports.Label
  Friend WithEvents label5 As DataDynamics.ActiveReports.Label
  Friend WithEvents line7 As DataDynamics.ActiveReports.Line
  Friend WithEvents line10 As DataDynamics.ActiveReports.Line
  Friend WithEvents line11 As DataDynamics.ActiveReports.Line
  ''' <summary>
  ''' Like the cross-section lines, this box spans more than one section, so its drawn size depends
  ''' on the sections it starts and ends in.
  ''' </summary>
  Friend WithEvents crossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
  Friend WithEvents txtBankBranch As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtBank As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblPrintDatePaid As DataDynamics.ActiveReports.Label
  Friend WithEvents label38 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtBankRef As DataDynamics.ActiveReports.TextBox
  Friend WithEvents line34 As DataDynamics.ActiveReports.Line
  Friend WithEvents label37 As DataDynamics.ActiveReports.Label
  Friend WithEvents label39 As DataDynamics.ActiveReports.Label
  Friend WithEvents label34 As DataDynamics.ActiveReports.Label
  Friend WithEvents line27 As DataDynamics.ActiveReports.Line
  Friend WithEvents line35 As DataDynamics.ActiveReports.Line
  ''' <summary>
  ''' The four payment CheckBox controls are separate objects. Nothing in this class keeps only one
  ''' of them checked, so whoever sets them decides which combination appears.
  ''' </summary>
  Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
  Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
  Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
  Friend WithEvents line1 As DataDynamics.ActiveReports.Line
  Friend WithEvents line3 As DataDynamics.ActiveReports.Line
  Friend WithEvents label36 As DataDynamics.ActiveReports.Label
  ''' <summary>
  ''' lineCheque and lineTransfer match chkCheque and chkTransfer by name only. No code in this
  ''' class links a line to its checkbox.
  ''' </summary>
  Friend WithEvents lineCheque As DataDynamics.ActiveReports.Line
  Friend WithEvents lineTransfer As DataDynamics.ActiveReports.Line
  Friend WithEvents line8 As DataDynamics.ActiveReports.Line
  Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
  Friend WithEvents label42 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtBusinessPayee As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
  Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
  Friend WithEvents label35 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents line12 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
  Friend WithEvents lblVat As DataDynamics.ActiveReports.Label
  Friend WithEvents label40 As DataDynamics.ActiveReports.Label
  Friend WithEvents label41 As DataDynamics.ActiveReports.Label
  ''' <summary>
  ''' These three fields end in Field instead of using the txt or line prefixes of the rest, so a
  ''' search by prefix will miss them.
  ''' </summary>
  Friend WithEvents netTotalBoxField As DataDynamics.ActiveReports.TextBox
  Friend WithEvents specialDiscountBoxField As DataDynamics.ActiveReports.TextBox
  Friend WithEvents dividerLineField As DataDynamics.ActiveReports.Line

  ''' <summary>
  ''' These counters start at zero for each new report instance. A reused instance starts from
  ''' whatever values its earlier run left.
  ''' </summary>
  Dim _currentRow As Integer
  ''' <summary>
  ''' The running total is a Double, so sums of decimal amounts can pick up binary rounding. Adding
  ''' 0.1 and 0.2 gives 0.30000000000000004, which needs rounding before it is shown as money.
  ''' </summary>
  Dim _amountTotal As Double
  ''' <summary>
  ''' Integer arithmetic in Visual Basic is overflow-checked by default. Counting past 2,147,483,647
  ''' items would throw an OverflowException rather than wrap to a negative number.
  ''' </summary>
  Dim _itemCount As Integer
  ''' <summary>
  ''' This is read once, while the constructor runs, after MyBase.New() and before
  ''' InitializeComponent(). A later change of the user's language does not reach a report that
  ''' already exists. Profile and CurrentLanguage must already be set, or construction throws a
  ''' NullReferenceException.
  ''' </summary>
  Dim _layoutId As Integer = WSUser.UserProfile.CurrentLanguage.LanguageID

  ''' <summary>
  ''' MyBase.New() must stay first. Field initializers such as _layoutId run right after it. Until
  ''' InitializeComponent() returns, every control field above is Nothing, so any code that touches
  ''' a control has to come after that call.
  ''' </summary>
  Sub New()

    ' The constructor takes no arguments, so a caller cannot choose the layout. _layoutId comes
    ' only from the current user profile at the moment the report is built.
    MyBase.New()

    'This call is required by the Windows Form Designer.
    '
    InitializeComponent()

  End Sub

End Class
