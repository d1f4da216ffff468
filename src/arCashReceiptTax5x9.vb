' Declares a report type built on the ActiveReports ActiveReport base and holds private references
' to its labels, text boxes, picture, shape, lines and cross-section controls. Every field is
' declared WithEvents, so any method in the class whose Handles clause names one of these fields
' is hooked to that control's events whenever the field is assigned. No field gets a value in this
' declaration, so each stays Nothing until assigned, and using a member through an unassigned
' field throws a NullReferenceException.
Partial Public Class arCashReceiptTax5x9
	Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' Labels and text boxes alternate through this list, and the numbers in their names are not in
	''' order (Label12 comes before Label6), so look up a control by its exact name rather than by
	''' its place or its number.
	''' </summary>
	Private WithEvents Label12 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
	''' <summary>
	''' The Picture control shows an image on the report, and because the field is WithEvents,
	''' assigning a new Picture to it moves any Handles-bound handlers from the old instance to the
	''' new one.
	''' </summary>
	Private WithEvents Picture1 As DataDynamics.ActiveReports.Picture
	Private WithEvents Label6 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox9 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
	Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label15 As DataDynamics.ActiveReports.Label
	Private WithEvents Label16 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label18 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label20 As DataDynamics.ActiveReports.Label
	Private WithEvents Label21 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label23 As DataDynamics.ActiveReports.Label
	Private WithEvents Label24 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label26 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label28 As DataDynamics.ActiveReports.Label
	Private WithEvents Label29 As DataDynamics.ActiveReports.Label
	Private WithEvents Label30 As DataDynamics.ActiveReports.Label
	Private WithEvents Label31 As DataDynamics.ActiveReports.Label
	''' <summary>
	''' In ActiveReports, a CrossSectionBox runs from a header section down to the matching footer
	''' section, so it can frame content that grows over many detail rows.
	''' </summary>
	Private WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
	Private WithEvents Label33 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label38 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox20 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label40 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Line12 As DataDynamics.ActiveReports.Line
	Private WithEvents Label44 As DataDynamics.ActiveReports.Label
	Private WithEvents Label45 As DataDynamics.ActiveReports.Label
	Private WithEvents Label46 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox23 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Line2 As DataDynamics.ActiveReports.Line
	Private WithEvents Label49 As DataDynamics.ActiveReports.Label
	''' <summary>
	''' These six cross-section lines also run from a header section to its matching footer, and
	''' each one is a separate field, so changing one at run time leaves the others as they are.
	''' </summary>
	Private WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
	Private WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
	Private WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
	Private WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
	Private WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
	Private WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
	Private WithEvents Label56 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox24 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label58 As DataDynamics.ActiveReports.Label
	Private WithEvents Line32 As DataDynamics.ActiveReports.Line
	Private WithEvents Line4 As DataDynamics.ActiveReports.Line
	Private WithEvents Line5 As DataDynamics.ActiveReports.Line
	Private WithEvents Label62 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox25 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label64 As DataDynamics.ActiveReports.Label
End Class
