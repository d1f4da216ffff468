' Declares, as private WithEvents fields, the controls of an ActiveReports report: labels, text
' boxes, a picture, a shape, lines, three check boxes, and cross-section box and lines. No values
' are bound or computed here, and no control is created here either. Each field starts as Nothing
' until an instance is assigned. Events can be handled only once that assignment has been made.
Imports System.Drawing.Printing
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Partial Public Class arReceiptTaxA5
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' WithEvents lets methods in this class subscribe to a control's events with Handles clauses
    ''' on the field name. Renaming or removing a field therefore breaks any Handles clause that
    ''' names it. Reassigning a field moves those handlers to the new instance.
    ''' </summary>
    Private WithEvents ReceiptLabel1 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox3 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A Picture control shows an image. Its content and sizing come from properties set on the
    ''' instance, not from this field.
    ''' </summary>
    Private WithEvents ReceiptPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptLabel2 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox7 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox8 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox9 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A Shape control draws a fixed rectangle or ellipse inside the single section that holds it.
    ''' It does not stretch across sections, unlike the cross-section controls further down.
    ''' </summary>
    Private WithEvents ReceiptShape As DataDynamics.ActiveReports.Shape
    Private WithEvents ReceiptTextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel3 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel4 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel5 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel6 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel7 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel8 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel9 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel10 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel11 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel12 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel13 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel14 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' In ActiveReports a CrossSectionBox starts in a header section and ends in the matching
    ''' footer. It draws one box through every section between them, so it keeps spanning as detail
    ''' rows grow.
    ''' </summary>
    Private WithEvents ReceiptCrossSectionBox As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents ReceiptLabel15 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine1 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptTextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel16 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel17 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel18 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel19 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel20 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine2 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel21 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine3 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel22 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel23 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine4 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel24 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel25 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Each CheckBox renders a checked or unchecked mark plus optional text. Its state comes from
    ''' its Checked property or a bound data field.
    ''' </summary>
    Private WithEvents ReceiptCheckBox1 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ReceiptCheckBox2 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ReceiptCheckBox3 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ReceiptLabel26 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' These five CrossSectionLine controls work the same way as the cross-section box. Each draws
    ''' a vertical line from a header to its footer across the sections in between. Keeping them
    ''' aligned with the box edges keeps the ruled columns continuous across pages.
    ''' </summary>
    Private WithEvents ReceiptCrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
End Class
