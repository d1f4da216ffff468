' Declares the controls that make up a receipt layout in an ActiveReports report class: captions,
' data text boxes, a picture, shapes, and plain and cross-section lines. Because the class
' inherits ActiveReport, these controls are placed into its sections and rendered when the report
' runs. Every field is declared WithEvents, so methods of the class can handle a control's events
' through Handles clauses. The fields are only references and stay Nothing until they are
' assigned. Option Strict Off lets the file use late binding and implicit narrowing conversions.
Option Strict Off
Option Explicit On
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Drawing.Printing

Partial Public Class arReceiptTaxA402
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Déclaration des variables de champs"

    ''' <summary>
    ''' Label fields show caption text, while TextBox fields are the controls that can be bound to a
    ''' data field or given a value in code for each record. When a new instance is assigned to a
    ''' WithEvents field, handlers declared with Handles move to that instance.
    ''' </summary>
    Private WithEvents HeaderLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PayerNameTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents PayerAddressTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptNumberTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents LogoPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptNumberLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptDateTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents TaxAmountTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents TotalTextBox As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Shape controls draw an outline, such as a rectangle or an ellipse, and hold no data.
    ''' </summary>
    Private WithEvents TotalBorderShape As DataDynamics.ActiveReports.Shape
    Private WithEvents TaxRateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxTypeLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxRateTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents DescriptionLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DescriptionTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents QuantityTextBox2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents DetailBorderShape As DataDynamics.ActiveReports.Shape
    Private WithEvents QuantityLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AmountLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AmountTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents CustomerLabel As DataDynamics.ActiveReports.Label
    Private WithEvents AddressLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PhoneLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PhoneTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents EmailLabel As DataDynamics.ActiveReports.Label
    Private WithEvents EmailTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SubtotalLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TaxLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DiscountLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ShippingLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ShippingTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents NotesLabel As DataDynamics.ActiveReports.Label
    Private WithEvents NotesTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents FooterLabel As DataDynamics.ActiveReports.Label
    Private WithEvents PageLabel As DataDynamics.ActiveReports.Label
    Private WithEvents DateLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TimeLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ReferenceLabel As DataDynamics.ActiveReports.Label
    Private WithEvents StatusLabel As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' A CrossSectionBox is not a normal Shape: it starts in a header section and ends in the
    ''' matching footer. Its height therefore follows however many detail rows are rendered between
    ''' those two sections.
    ''' </summary>
    Private WithEvents ItemsSectionBox As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents ItemLabel As DataDynamics.ActiveReports.Label
    Private WithEvents ItemTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ItemTaxTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents SubtotalTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents GrandTotalTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents CreditTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents CreditLabel As DataDynamics.ActiveReports.Label
    Private WithEvents BalanceTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents BalanceLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CompanyTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents CompanyAddressTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents CompanyLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CompanyPhoneLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CompanyEmailLabel As DataDynamics.ActiveReports.Label
    Private WithEvents CompanyNameTextBox As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A plain Line stays inside the one section that contains it, so its length does not change
    ''' with the data.
    ''' </summary>
    Private WithEvents HeaderDivider As DataDynamics.ActiveReports.Line
    Private WithEvents FooterNoteLabel As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' CrossSectionLine fields also run from a header to its footer, so their length stretches with
    ''' the sections between them. This differs from the HeaderDivider and FooterDivider lines,
    ''' which do not stretch.
    ''' </summary>
    Private WithEvents ColumnDividerLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents RowDividerLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents TotalDividerLine As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents TotalCaptionLabel As DataDynamics.ActiveReports.Label
    Private WithEvents TotalValueTextBox As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceivedLabel As DataDynamics.ActiveReports.Label
    Private WithEvents FooterDivider As DataDynamics.ActiveReports.Line

#End Region

End Class
