' Builds a quotation report page and fills one detail line per Format event from the active
' quotation's detail grid. At report start, stored margins are converted with CmToInch,
' orientation and paper size are set, and every header and detail text box is cleared. Each detail
' pass reads the grid row indexed by _itemCounter, writes its columns into the text boxes, then
' advances the counter, so rows print in grid order.
Partial Public Class arQuotationA4
	Inherits DataDynamics.ActiveReports.ActiveReport

	Private Sub ConfigurePage(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
		Dim settings As DataDynamics.ActiveReports.PageSettings = Me.PageSettings
		settings.Margins.Bottom = CmToInch(Support.ResourceReader.ReadSingle(168364))
		settings.Margins.Left = CmToInch(Support.ResourceReader.ReadSingle(168368))
		settings.Margins.Right = CmToInch(Support.ResourceReader.ReadSingle(168372))
		settings.Margins.Top = CmToInch(Support.ResourceReader.ReadSingle(168376))
		settings.Orientation = CType(Support.ResourceReader.ReadInt32(168380), DataDynamics.ActiveReports.Document.PageOrientation)

		' Only formats 0 and 1 set a paper kind; any other value leaves the existing paper kind
		' unchanged.
		Select Case Support.ReportContext.ActiveDocument.QuotationDetail.PaperFormat
			Case 0
				PageSettings.PaperKind = Drawing.Printing.PaperKind.A4
			Case 1
				PageSettings.PaperKind = Drawing.Printing.PaperKind.Letter
		End Select

		' Every field starts empty, so nothing shows until FormatDetail writes the row values.
		txtHeader01.Text = ""
		txtHeader02.Text = ""
		txtHeader03.Text = ""
		txtHeader04.Text = ""
		txtHeader05.Text = ""
		txtHeader06.Text = ""
		txtHeader07.Text = ""
		txtHeader08.Text = ""
		txtHeader09.Text = ""
		txtHeader10.Text = ""
		txtHeader11.Text = ""
		txtHeader12.Text = ""
		txtHeader13.Text = ""
		txtHeader14.Text = ""
		txtHeader15.Text = ""
		txtHeader16.Text = ""
		txtHeader17.Text = ""
		txtHeader18.Text = ""
		txtHeader19.Text = ""
		txtHeader20.Text = ""
		txtHeader21.Text = ""
		txtHeader22.Text = ""
		txtHeader23.Text = ""
		txtPageNumber.Text = ""
		txtDesignation.Text = ""
		txtQte.Text = ""
		txtPrixU.Text = ""
		txtRemise.Text = ""
		txtPrixT.Text = ""
		txtMontant.Text = ""
		txtUnite.Text = ""

	End Sub

	Private Sub FormatDetail(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportDetail.Format
		' The page label is rebuilt on every detail pass from the current _pageNumber.
		txtPageNumber.Text = CStr(_pageNumber) & Support.StringTable2.GetString(3425)

		Dim quotation As frmQuotationDetail = Support.ReportContext.ActiveDocument.QuotationDetail

		txtDesignation.Text = Trim(CStr(quotation.dgvDetail.Rows(_itemCounter).Cells(Support.ResourceReader.ReadInt32(168392)).Value))

		' The remark is appended only when its cell is non-blank and ShowRemarks is on.
		If Trim(CStr(quotation.dgvDetail.Rows(_itemCounter).Cells(Support.ResourceReader.ReadInt32(168396)).Value)) <> "" Then
			If quotation.ShowRemarks Then
				txtDesignation.Text = txtDesignation.Text & Support.StringTable2.GetString(130359) & Trim(CStr(quotation.dgvDetail.Rows(_itemCounter).Cells(Support.ResourceReader.ReadInt32(168412)).Value))
			End If
		End If

		txtQte.Text = Format(CDbl(quotation.dgvDetail.Rows(_itemCounter).Cells(Support.ResourceReader.ReadInt32(168416)).Value), Support.StringTable2.GetString(9062))

		txtUnite.Text = Trim(CStr(quotation.dgvDetail.Rows(_itemCounter).Cells(Support.ResourceReader.ReadInt32(168420)).Value))

		txtPrixU.Text = Format(CDbl(quotation.dgvDetail.Rows(_itemCounter).Cells(Support.ResourceReader.ReadInt32(168424)).Value), Support.StringTable2.GetString(9062))

		' A discount as amount is number-formatted; otherwise the raw cell value is shown with a
		' suffix string appended.
		If Support.ReportContext.ActiveDocument.QuotationDetail.DiscountAsAmount Then
			txtRemise.Text = Format(CDbl(quotation.dgvDetail.Rows(_itemCounter).Cells(Support.ResourceReader.ReadInt32(168428)).Value), Support.StringTable2.GetString(9062))
		Else
			txtRemise.Text = CStr(quotation.dgvDetail.Rows(_itemCounter).Cells(Support.ResourceReader.ReadInt32(168432)).Value & Support.StringTable2.GetString(10647))
		End If

		txtPrixT.Text = Format(CDbl(quotation.dgvDetail.Rows(_itemCounter).Cells(Support.ResourceReader.ReadInt32(168436)).Value), Support.StringTable2.GetString(9062))

		' The total is parsed back from its formatted text before being added.
		_printedHeight += CDbl(txtPrixT.Text)
		' The step that moves to the next grid row is read from resources.
		_itemCounter += Support.ResourceReader.ReadInt32(168440)

	End Sub

End Class
