' Builds the quotation page layout as an ActiveReports report, holding the label, line, border,
' text box, picture and barcode controls it prints. ReportStart writes margins, orientation and
' sometimes paper kind onto the report's page settings, then passes each listed text box to
' ProtectedSelfHolder040 with an empty string. FetchData is then raised for each record request;
' it advances the shared _pageIndex counter and signals end of data once that counter passes a row
' limit taken from the active document's options. The counter is the only state the two handlers
' touch that outlives a single call.
Partial Public Class arQuotationA401
    Inherits DataDynamics.ActiveReports.ActiveReport
	''' <summary>
	''' Declaring the controls WithEvents lets this class attach handlers to them through Handles
	''' clauses.
	''' </summary>
	Private WithEvents HeaderRule As DataDynamics.ActiveReports.Line
	Private WithEvents ReportTitle As DataDynamics.ActiveReports.Label
	''' <summary>
	''' CrossSectionLine controls draw the frame across report sections, whereas plain Line controls
	''' such as HeaderRule stay inside one section.
	''' </summary>
	Private WithEvents TopBorderLine As DataDynamics.ActiveReports.CrossSectionLine
	Private WithEvents BottomBorderLine As DataDynamics.ActiveReports.CrossSectionLine
	Private WithEvents LeftBorderLine As DataDynamics.ActiveReports.CrossSectionLine
	Private WithEvents RightBorderLine As DataDynamics.ActiveReports.CrossSectionLine
	Private WithEvents MiddleBorderLine As DataDynamics.ActiveReports.CrossSectionLine
	Private WithEvents CompanyNameLabel As DataDynamics.ActiveReports.Label
	Private WithEvents CustomerNameBox As DataDynamics.ActiveReports.TextBox
	Private WithEvents CustomerLabel As DataDynamics.ActiveReports.Label
	Private WithEvents FooterRule As DataDynamics.ActiveReports.Line
	Private WithEvents ReportInfoBox As DataDynamics.ActiveReports.ReportInfo
	Private WithEvents QuotationNumberBox As DataDynamics.ActiveReports.TextBox
	Private WithEvents DateLabel As DataDynamics.ActiveReports.Label
	Private WithEvents AddressLabel As DataDynamics.ActiveReports.Label
	Private WithEvents PhoneLabel As DataDynamics.ActiveReports.Label
	Private WithEvents FaxLabel As DataDynamics.ActiveReports.Label
	Private WithEvents TaxNumberLabel As DataDynamics.ActiveReports.Label
	Private WithEvents ColumnRuleA As DataDynamics.ActiveReports.Line
	Private WithEvents ColumnRuleB As DataDynamics.ActiveReports.Line
	Private WithEvents ItemHeaderLabel As DataDynamics.ActiveReports.Label
	Private WithEvents ItemRuleTop As DataDynamics.ActiveReports.Line
	Private WithEvents QuantityLabel As DataDynamics.ActiveReports.Label
	Private WithEvents PriceLabel As DataDynamics.ActiveReports.Label
	Private WithEvents AmountLabel As DataDynamics.ActiveReports.Label
	Private WithEvents SubtotalRule As DataDynamics.ActiveReports.Line
	Private WithEvents TaxLabel As DataDynamics.ActiveReports.Label
	Private WithEvents TotalLabel As DataDynamics.ActiveReports.Label
	Private WithEvents TotalRule As DataDynamics.ActiveReports.Line
	Private WithEvents GrandTotalLabel As DataDynamics.ActiveReports.Label
	Private WithEvents RemarksLabel As DataDynamics.ActiveReports.Label
	Private WithEvents RemarksRule As DataDynamics.ActiveReports.Line
	Private WithEvents RemarksBox As DataDynamics.ActiveReports.TextBox
	Private WithEvents SignatureLabel As DataDynamics.ActiveReports.Label
	Private WithEvents SignatureBox As DataDynamics.ActiveReports.TextBox
	Private WithEvents LogoPicture As DataDynamics.ActiveReports.Picture
	Private WithEvents BarcodeImage As DataDynamics.ActiveReports.Barcode
	Private WithEvents ValidityLabel As DataDynamics.ActiveReports.Label
	Private WithEvents ValidityBox As DataDynamics.ActiveReports.TextBox

	''' <summary>
	''' The counter grows by the step read at 171528 on every call, so it keeps its total across
	''' calls. The test is strict greater-than, so a counter equal to the limit still takes the Else
	''' branch: with a step of 1 and a limit of 3, calls one to three take Else and call four takes
	''' the first branch.
	''' </summary>
	Private Sub OnFetchData(sender As Object, e As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
		_pageIndex = _pageIndex + Support.ResourceReader.ReadInt32(171528)
		If _pageIndex > Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.Options.RowLimit) Then
			' Each end-of-data flag comes from comparing a stored integer with zero, so what each
			' branch reports depends on the stored values rather than on a literal True or False.
			Support.FetchEofSetter.Invoke(e, Support.ResourceReader.ReadInt32(171532) <> 0)
		Else
			Support.FetchEofSetter.Invoke(e, Support.ResourceReader.ReadInt32(171536) <> 0)
		End If
	End Sub

	''' <summary>
	''' ReportStart runs before any FetchData call, so the page settings written here hold for the
	''' whole run.
	''' </summary>
	Private Sub OnReportStart(sender As Object, e As System.EventArgs) Handles Me.ReportStart
		' The margins, orientation and paper kind below are all written to this one settings
		' object.
		Dim settings As DataDynamics.ActiveReports.PageSettings = Support.PageSettingsGetter.Invoke(Me)
		' Four values are applied through the PageMarginsReader result of the same settings object, each
		' first going through InstanceHolder108.Convert.
		Support.LeftMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(171540)))
		Support.RightMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(171544)))
		Support.TopMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(171548)))
		Support.BottomMarginSetter.Invoke(Support.PageMarginsReader.Invoke(settings), Support.InstanceHolder108.Convert(Support.ResourceReader.ReadSingle(171552)))
		' Orientation is written on every run, unlike paper kind, which depends on the Select Case
		' below.
		Support.PageOrientationSetter.Invoke(settings, Support.ResourceReader.ReadInt32(171556))
		' Only PaperType results 0 and 1 call PaperKindSetter. Any other value skips it, so that
		' setting keeps whatever it held when the report started.
		Select Case Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.Options.PaperType)
			Case 0
				Support.PaperKindSetter.Invoke(settings, Support.ResourceReader.ReadInt32(171560))
			Case 1
				Support.PaperKindSetter.Invoke(settings, Support.ResourceReader.ReadInt32(171564))
		End Select
		settings = Support.PageSettingsHolder.PageSettings
		' Every box here, numbered or named, gets the same call with an empty string, in the
		' listed order. Named boxes such as RemarksBox and QuotationNumberBox are mixed in among
		' the numbered ones. A text box added to the layout gets this treatment only if a matching
		' line is added here.
		Support.ProtectedSelfHolder040.Invoke(TextBox1, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox2, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox3, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox4, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox5, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox6, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox7, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox8, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox9, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox10, "")
		Support.ProtectedSelfHolder040.Invoke(RemarksBox, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox11, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox12, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox13, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox14, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox15, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox16, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox17, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox18, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox19, "")
		Support.ProtectedSelfHolder040.Invoke(QuotationNumberBox, "")
		Support.ProtectedSelfHolder040.Invoke(SignatureBox, "")
		Support.ProtectedSelfHolder040.Invoke(ValidityBox, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox20, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox21, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox22, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox23, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox24, "")
		Support.ProtectedSelfHolder040.Invoke(TextBox25, "")
		' This is the last call in the handler, so no further page or control setup happens after
		' it.
		Support.ProtectedSelfHolder040.Invoke(TextBox26, "")
	End Sub
End Class
