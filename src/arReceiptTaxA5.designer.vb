<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptTaxA5
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents headerInvoiceLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents businessNameTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents taxIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents addressTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents logoPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents headerThaiLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents amountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents discountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents priceTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents itemTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents descriptionTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents quantityTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents unitTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents dateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents customerNameTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents invoiceIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents customerAddressTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents customerIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents invoiceIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents dateTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents customerIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents crossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents line34 As DataDynamics.ActiveReports.Line
    Friend WithEvents sumDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents bahtTextTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents label39 As DataDynamics.ActiveReports.Label
    Friend WithEvents netTotalTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents grandTotalTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents remarkTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents specialDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents taxIncomeTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents line35 As DataDynamics.ActiveReports.Line
    Friend WithEvents label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents specialDiscountLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents netDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents printDatePaidLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents label38 As DataDynamics.ActiveReports.Label
    Friend WithEvents cashCheckBox As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chequeCheckBox As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents transferCheckBox As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents taxTypeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents crossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents bankRefTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents dateDueLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents dateDueTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents line10 As DataDynamics.ActiveReports.Line
    Private _currentPage As Integer
    Private _runningTotal As Double
    Private _detailCount As Integer
End Class
