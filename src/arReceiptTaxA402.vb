' Defines a printable receipt and tax-invoice layout as an ActiveReports report, built from header
' labels, business and customer text boxes, item line fields, totals, signature pictures and a
' page-number box. The constructor first reads a stored document-size number into the page limit,
' and only then lets the designer setup build the controls, so the limit is set before any control
' is created. Counters for page, rows and a running total sit beside it as per-report state, while
' one print-pass counter is shared by every instance. Settings are looked up through the settings
' store by enumeration name and member name, and stored text that is not numeric becomes 0.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptTaxA402
    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' MyBase.New runs first so the base report exists. The page limit is read next, and controls
    ''' are built last, so a failure while reading the setting stops construction before
    ''' InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' A stored value of "12" gives a limit of 12, while a non-numeric entry gives 0, so zero
        ' is a possible limit here.
        _pageLimit = GetSettingFromReg(SystemSetting.SystemDocumentSize)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Both the True and False paths reach MyBase.Dispose, so the base report always gets its own
    ''' cleanup call.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "VB AR Designer"
    ''' <summary>
    ''' Declared WithEvents so handlers can bind through Handles clauses; assigning a new control to
    ''' one of these fields moves such handlers to it.
    ''' </summary>
    Friend WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Friend WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
    Friend WithEvents Label21 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
    Friend WithEvents Label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
#End Region
    ''' <summary>
    ''' These four fields are private to each report instance. The first three start at zero (0.0
    ''' for the Double) until something assigns them, and _pageLimit is set in the constructor.
    ''' </summary>
    Dim _currentPage As Integer
    Dim _runningTotal As Double
    Dim _rowCount As Integer
    Dim _pageLimit As Integer
    ''' <summary>
    ''' Shared, so one value serves every instance of this report in the process, and two reports
    ''' alive at once see the same count.
    ''' </summary>
    Private Shared _printPass As Integer

    ''' <summary>
    ''' The program settings that a report reads from the user's stored settings.
    ''' </summary>
    Private Enum SystemSetting
        ''' <summary>
        ''' The member's text, not its number 0, is the key read from the store, so renaming this
        ''' member looks up a different key and no longer finds the saved value.
        ''' </summary>
        SystemDocumentSize
    End Enum

    ''' <summary>
    ''' The stored number for the setting (its section is this enumeration's name, its key the
    ''' setting's name); 0 when none is stored.
    ''' </summary>
    Private Shared Function GetSettingFromReg(ByVal setting As SystemSetting) As Integer
        ' For this member the section read is "SystemSetting" and the key is "SystemDocumentSize".
        ' Val takes the leading number and ignores the rest, so "12 pages" gives 12 and "A4" gives
        ' 0. CInt then rounds the Double to the nearest even number, so "2.5" becomes 2 and "3.5"
        ' becomes 4. A value beyond the Integer range throws OverflowException.
        Return CInt(Val(Support.SettingsStore.ReadValue(GetType(SystemSetting).Name, setting.ToString(), "0")))
    End Function
End Class
