' Declares the controls that make up a receipt layout for a report class derived from the
' ActiveReports ActiveReport base. It holds 27 text boxes, 32 labels, a picture, two shapes, a
' cross-section box and a line, each as a private WithEvents field. Because the class is Partial,
' every declaration of the same class shares these fields. Each field is Nothing until an instance
' is assigned to it, so any code that reads or sets a control's properties must run after that
' assignment.
Partial Public Class arReceiptTaxA405
    Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' WithEvents lets methods of this class handle a control's events through Handles clauses.
	''' Assigning a new object to a field detaches those handlers from the old control and attaches
	''' them to the new one.
	''' </summary>
	Private WithEvents ReceiptTextBox01 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox02 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox03 As DataDynamics.ActiveReports.TextBox
	''' <summary>
	''' The only Picture control in the layout. It renders an image rather than text, so it takes an
	''' image value, not a string.
	''' </summary>
	Private WithEvents ReceiptPicture01 As DataDynamics.ActiveReports.Picture
	Private WithEvents ReceiptTextBox04 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox05 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox06 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox07 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox08 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox09 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox10 As DataDynamics.ActiveReports.TextBox
	''' <summary>
	''' A Shape control draws a plain outline or fill and holds no data. The second one is declared
	''' further down.
	''' </summary>
	Private WithEvents ReceiptShape01 As DataDynamics.ActiveReports.Shape
	''' <summary>
	''' Labels show fixed Text. The TextBox fields are the controls that ActiveReports can bind to a
	''' data field and format on output, so values that change per receipt belong in those.
	''' </summary>
	Private WithEvents ReceiptLabel01 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel02 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel03 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox11 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel04 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox12 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel05 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox13 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptShape02 As DataDynamics.ActiveReports.Shape
	Private WithEvents ReceiptLabel06 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel07 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox14 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel08 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel09 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel10 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel11 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel12 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox15 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel13 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox16 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel14 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel15 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel16 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox17 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel17 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox18 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel18 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel19 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel20 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel21 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel22 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel23 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel24 As DataDynamics.ActiveReports.Label
	''' <summary>
	''' A CrossSectionBox draws a single box that starts in one report section and ends in a later
	''' one. This lets its frame stretch across whatever those sections render between them.
	''' </summary>
	Private WithEvents ReceiptCrossSectionBox01 As DataDynamics.ActiveReports.CrossSectionBox
	Private WithEvents ReceiptLabel25 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox19 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox20 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox21 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox22 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox23 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel26 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox24 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel27 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox25 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox26 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel28 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel29 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel30 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel31 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox27 As DataDynamics.ActiveReports.TextBox
	''' <summary>
	''' A Line control only draws a rule between two points and carries no text or data.
	''' </summary>
	Private WithEvents ReceiptLine01 As DataDynamics.ActiveReports.Line
	''' <summary>
	''' Last of the 32 labels. The numbering of these fields follows their declaration order and
	''' does not reflect their position on the page.
	''' </summary>
	Private WithEvents ReceiptLabel32 As DataDynamics.ActiveReports.Label
End Class
