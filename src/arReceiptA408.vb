' Declares the controls of an ActiveReports layout as private WithEvents fields: text boxes,
' labels, a picture, two shapes, a cross-section box and a line. Because the class is Partial,
' every part of arReceiptA408 shares these fields. Each control must be created and added to a
' report section before the report runs, because until then the field holds Nothing and any access
' throws. WithEvents lets any method of the class handle a control's events through a Handles
' clause. Assigning a new instance to a field moves those handlers to the new control.
Partial Public Class arReceiptA408
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' In ActiveReports, a TextBox can be bound to a data field or given its value in code. The
    ''' text box fields that follow therefore carry the report's changing values.
    ''' </summary>
    Private WithEvents ReportTextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox03 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A Picture shows an image. Nothing is drawn for it until its image is set.
    ''' </summary>
    Private WithEvents ReportPicture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents ReportTextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox10 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A Shape draws a rectangle or ellipse frame. It holds no text, so other controls are
    ''' positioned over it to appear boxed.
    ''' </summary>
    Private WithEvents ReportShape01 As DataDynamics.ActiveReports.Shape
    ''' <summary>
    ''' In ActiveReports, a Label shows text set at design time or in code and is not bound to data.
    ''' The label fields here serve as the fixed captions beside the text boxes.
    ''' </summary>
    Private WithEvents ReportLabel01 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel02 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel03 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel04 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel05 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportShape02 As DataDynamics.ActiveReports.Shape
    Private WithEvents ReportLabel06 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel07 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel08 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel09 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel10 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel11 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel12 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel13 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel14 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel15 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel16 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel17 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel18 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel19 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel20 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel21 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel22 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel23 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel24 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' A CrossSectionBox is anchored in a header section and ends in the matching footer section.
    ''' This lets it frame the detail rows printed between them and stretch with their number.
    ''' </summary>
    Private WithEvents ReportCrossSectionBox01 As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents ReportLabel25 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel26 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox24 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel27 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox25 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox26 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel28 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel29 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel30 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel31 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox27 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A Line draws a straight rule between two points and holds no data.
    ''' </summary>
    Private WithEvents ReportLine01 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' The order of these declarations has no effect on the printed layout. Each control's position
    ''' comes from its own location properties and the section it is added to.
    ''' </summary>
    Private WithEvents ReportLabel32 As DataDynamics.ActiveReports.Label
End Class
