' Sets up the page and fills one detail row each time Detail1 is formatted. SetupReport runs on
' ReportStart: it reads the margins, orientation and paper kind from resources and then blanks
' text boxes 1 through 32. FormatDetail reads the grid row at _recordIndex from the active
' document's cash-detail form and writes its cells into the detail text boxes. It then adds the
' row's amount to _runningTotal and moves _recordIndex on, so rows print in grid order.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Drawing.Printing
Imports Support

Partial Public Class arCashReceiptTaxA4
	Inherits DataDynamics.ActiveReports.ActiveReport

	Private Sub SetupReport(sender As Object, e As System.EventArgs) Handles Me.ReportStart
		Dim settings As DataDynamics.ActiveReports.PageSettings = Me.PageSettings
		' The margin values are stored in centimetres, and CmToInch converts them because the page
		' settings take inches.
		settings.Margins.Bottom = ActiveReport.CmToInch(ResourceReader.ReadSingle(153588))
		settings.Margins.Left = ActiveReport.CmToInch(ResourceReader.ReadSingle(153592))
		settings.Margins.Right = ActiveReport.CmToInch(ResourceReader.ReadSingle(153596))
		settings.Margins.Top = ActiveReport.CmToInch(ResourceReader.ReadSingle(153600))
		settings.Orientation = CType(ResourceReader.ReadInt32(153604), PageOrientation)
		' Any PaperMode other than 0 or 1 leaves PaperKind at its existing value.
		Select Case AppFlags.PaperMode
			Case 0
				settings.PaperKind = CType(ResourceReader.ReadInt32(153608), PaperKind)
			Case 1
				settings.PaperKind = CType(ResourceReader.ReadInt32(153612), PaperKind)
		End Select

		' All 32 boxes start empty, so a box that FormatDetail never sets prints blank.
		Me.TextBox1.Text = ""
		Me.TextBox2.Text = ""
		Me.TextBox3.Text = ""
		Me.TextBox4.Text = ""
		Me.TextBox5.Text = ""
		Me.TextBox6.Text = ""
		Me.TextBox7.Text = ""
		Me.TextBox8.Text = ""
		Me.TextBox9.Text = ""
		Me.TextBox10.Text = ""
		Me.TextBox11.Text = ""
		Me.TextBox12.Text = ""
		Me.TextBox13.Text = ""
		Me.TextBox14.Text = ""
		Me.TextBox15.Text = ""
		Me.TextBox16.Text = ""
		Me.TextBox17.Text = ""
		Me.TextBox18.Text = ""
		Me.TextBox19.Text = ""
		Me.TextBox20.Text = ""
		Me.TextBox21.Text = ""
		Me.TextBox22.Text = ""
		Me.TextBox23.Text = ""
		Me.TextBox24.Text = ""
		Me.TextBox25.Text = ""
		Me.TextBox26.Text = ""
		Me.TextBox27.Text = ""
		Me.TextBox28.Text = ""
		Me.TextBox29.Text = ""
		Me.TextBox30.Text = ""
		Me.TextBox31.Text = ""
		Me.TextBox32.Text = ""
	End Sub

	Private Sub FormatDetail(sender As Object, e As EventArgs) Handles Detail1.Format
		' Shows the receipt id followed by a fixed suffix from the string table.
		Me.TextBox25.Text = CStr(_cashReceiptId) & StringTable2.GetString(3425)

		Dim form As frmCashDetail = ReportContext.ActiveDocument.CashDetail
		Dim flag As Boolean = form.IncludeCode
		' With IncludeCode set, two cells are joined by a separator; otherwise only one cell is
		' shown.
		If flag Then
			Me.TextBox26.Text = Trim(CStr(form.DetailGrid.Rows(_recordIndex).Cells(ResourceReader.ReadInt32(153616)).Value)) & StringTable2.GetString(69588) & Trim(CStr(form.DetailGrid.Rows(_recordIndex).Cells(ResourceReader.ReadInt32(153620)).Value))
		Else
			Me.TextBox26.Text = Trim(CStr(form.DetailGrid.Rows(_recordIndex).Cells(ResourceReader.ReadInt32(153624)).Value))
		End If

		' A non-numeric cell value makes CDbl throw, which stops the row from formatting.
		Me.TextBox27.Text = Format(CDbl(form.DetailGrid.Rows(_recordIndex).Cells(ResourceReader.ReadInt32(153628)).Value), StringTable2.GetString(9062))
		Me.TextBox32.Text = Trim(CStr(form.DetailGrid.Rows(_recordIndex).Cells(ResourceReader.ReadInt32(153632)).Value))
		Me.TextBox28.Text = Format(CDbl(form.DetailGrid.Rows(_recordIndex).Cells(ResourceReader.ReadInt32(153636)).Value), StringTable2.GetString(9062))

		flag = ReportContext.ActiveDocument.CashDetail.IncludeAmount
		If flag Then
			Me.TextBox29.Text = Format(CDbl(form.DetailGrid.Rows(_recordIndex).Cells(ResourceReader.ReadInt32(153640)).Value), StringTable2.GetString(9062))
		Else
			' This branch does not pass through Format, so the raw cell value is shown with a
			' string-table suffix appended.
			Me.TextBox29.Text = CStr(form.DetailGrid.Rows(_recordIndex).Cells(ResourceReader.ReadInt32(153644)).Value & StringTable2.GetString(10647))
		End If

		Me.TextBox30.Text = Format(CDbl(form.DetailGrid.Rows(_recordIndex).Cells(ResourceReader.ReadInt32(153648)).Value), StringTable2.GetString(9062))

		' The total is parsed back from the formatted text, so it carries the format string's
		' rounding rather than the raw cell value.
		_runningTotal += CDbl(Me.TextBox30.Text)
		' The step is read from resources. Each Format event consumes the next grid row in turn.
		_recordIndex = _recordIndex + ResourceReader.ReadInt32(153652)
	End Sub
End Class
