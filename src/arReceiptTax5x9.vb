' Declares the layout of an ActiveReports report: a page header, detail band and page footer, plus
' the text boxes, labels, lines, check boxes, picture and cross-section controls placed in them.
' Every control is a WithEvents field, so other parts of this partial class can attach handlers to
' its events with Handles clauses. The constructor runs the base ActiveReport constructor before
' InitializeComponent, so base report state exists before the controls are built. Dispose always
' passes its flag on to the base report.
#Region "Imports Statements"
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptTax5x9
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The three bands are Private, unlike the Friend controls below, so only code inside this
    ''' class can reach them; WithEvents still lets this class handle band events.
    ''' </summary>
    Private WithEvents HeaderBand As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailBand As DataDynamics.ActiveReports.Detail
    Private WithEvents FooterBand As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly, so values can be
    ''' filled in or controls hidden from outside the report; renaming a field breaks those callers
    ''' and any Handles clause that names it.
    ''' </summary>
    Friend WithEvents BusinessNameTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TaxIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents AddressTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LogoPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents AmountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents DiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents PriceTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ItemTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents DescriptionTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents QuantityTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents UnitTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents DateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents CustomerNameTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents InvoiceIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents CustomerAddressTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CustomerIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents InvoiceIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents DateTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents CustomerIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' In ActiveReports a cross-section control is drawn from its starting section down to its
    ''' ending section, so this box and the CrossSectionLine fields keep framing the detail area
    ''' however many detail rows print.
    ''' </summary>
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
    Friend WithEvents SumDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents BahtTextTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label39 As DataDynamics.ActiveReports.Label
    Friend WithEvents NetTotalTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents GrandTotalTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents RemarkTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents SpecialDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TaxIncomeTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line35 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents SpecialDiscountLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents NetDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents PrintDatePaidLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents Label38 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' These three check boxes are separate controls, so nothing here makes them exclusive; any
    ''' one-of rule depends on the code that sets their checked state.
    ''' </summary>
    Friend WithEvents CashCheckBox As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents ChequeCheckBox As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents TransferCheckBox As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents TaxTypeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents BankTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents BankReferenceTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents ChequeLine As DataDynamics.ActiveReports.Line
    Friend WithEvents TransferLine As DataDynamics.ActiveReports.Line
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents DateDueLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents DateDueTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents HeaderThaiLabel As DataDynamics.ActiveReports.Label

#Region "Private Member Variables"
    ''' <summary>
    ''' Nothing in the constructor assigns these instance fields, so each new report starts with
    ''' zero in the integers and 0.0 in the Double.
    ''' </summary>
    Private _fetchCount As Integer
    Private _scaleFactor As Double
    Private _lineCounter As Integer
    ''' <summary>
    ''' Shared, so one value is common to every instance of this report in the process; creating a
    ''' new report does not reset it, and reports running at the same time read and write the same
    ''' integer.
    ''' </summary>
    Private Shared _instanceCounter As Integer
#End Region

#Region "Constructors and Destructors"
    ''' <summary>
    ''' DebuggerNonUserCode tells the debugger to treat the constructor as non-user code, so Just My
    ''' Code debugging steps over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base ActiveReport must be constructed first, because the controls and bands built
        ' next are attached to that report's state.
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The disposing argument is True when Dispose is called directly and False when the call comes
    ''' from finalization, where managed objects should not be touched.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
        End If

        ' The base call runs for both values of disposing, so the base report releases its
        ' resources on either path.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
