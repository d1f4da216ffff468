Partial Public Class arReceiptTaxA404
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Μεταβλητές"
    ''' <summary>
    ''' Every control here is a Private WithEvents field, so only code inside this class can reach
    ''' it. Any Handles clause in the class binds to whichever object the field holds at the time.
    ''' Assigning a new control moves those handlers to it, and assigning Nothing detaches them.
    ''' </summary>
    Private WithEvents TextBox012 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Until something assigns it, each field holds Nothing, so reading a property through it
    ''' throws a NullReferenceException. Any handler bound with Handles also stays idle until then.
    ''' An ActiveReports TextBox can show a value taken from the report's data source through its
    ''' DataField property, or text set from code. It can also format that value through
    ''' OutputFormat.
    ''' </summary>
    Private WithEvents TextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox03 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' The Picture control draws whatever image its Image property holds. SizeMode decides whether
    ''' that image is clipped, stretched or scaled to fit the control's rectangle, so changing the
    ''' control's size can change how the picture looks.
    ''' </summary>
    Private WithEvents ImageControl As DataDynamics.ActiveReports.Picture
    Private WithEvents TextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox052 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox062 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox082 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox092 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A Shape holds no data and only draws an outline. Its Style selects a rectangle, an ellipse
    ''' or a rounded rectangle, and its LineWeight and LineColor set the border.
    ''' </summary>
    Private WithEvents Shape01 As DataDynamics.ActiveReports.Shape
    ''' <summary>
    ''' A Label prints the fixed text in its Text property and, unlike a TextBox, has no DataField
    ''' to bind. Its content changes only if code sets Text.
    ''' </summary>
    Private WithEvents Label012 As DataDynamics.ActiveReports.Label
    Private WithEvents Label02 As DataDynamics.ActiveReports.Label
    Private WithEvents Label032 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label04 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label05 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Like Shape01, this only draws a frame. Any grouping it shows comes from where it sits
    ''' relative to the controls around it.
    ''' </summary>
    Private WithEvents Shape02 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label06 As DataDynamics.ActiveReports.Label
    Private WithEvents Label072 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label08 As DataDynamics.ActiveReports.Label
    Private WithEvents Label09 As DataDynamics.ActiveReports.Label
    Private WithEvents Label102 As DataDynamics.ActiveReports.Label
    Private WithEvents Label112 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label132 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label142 As DataDynamics.ActiveReports.Label
    Private WithEvents Label152 As DataDynamics.ActiveReports.Label
    Private WithEvents Label162 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents Label203 As DataDynamics.ActiveReports.Label
    Private WithEvents Label212 As DataDynamics.ActiveReports.Label
    Private WithEvents Label222 As DataDynamics.ActiveReports.Label
    Private WithEvents Label232 As DataDynamics.ActiveReports.Label
    Private WithEvents Label242 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' A CrossSectionBox starts in a header section and ends in the matching footer, so its frame
    ''' stretches with the rows printed between them and continues across page breaks instead of
    ''' being fixed to one section's height.
    ''' </summary>
    Private WithEvents CrossSectionContainer As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents Label25 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' A Line draws one straight segment from (X1, Y1) to (X2, Y2) inside its section. For example,
    ''' Y1 = Y2 = 0.5 gives a horizontal rule, while equal X values give a vertical one.
    ''' </summary>
    Private WithEvents Line01 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Declaring a field does not put a control on the report. A control prints only once it sits
    ''' in a section's Controls collection, and this field must point to that same instance for its
    ''' events to reach the class.
    ''' </summary>
    Private WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label26 As DataDynamics.ActiveReports.Label
    Private WithEvents Label27 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label28 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox24 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label29 As DataDynamics.ActiveReports.Label
    Private WithEvents Label30 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox25 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox26 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A second Line. Its position and length come entirely from its own coordinates, not from
    ''' Line01's.
    ''' </summary>
    Private WithEvents Line02 As DataDynamics.ActiveReports.Line
    Private WithEvents Label31 As DataDynamics.ActiveReports.Label
    Private WithEvents Label32 As DataDynamics.ActiveReports.Label
#End Region

End Class
