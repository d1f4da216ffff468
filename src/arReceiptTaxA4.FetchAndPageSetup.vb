' Sets paper size and margins and blanks the account boxes at report start, and ends the data feed
' once the invoice counter passes the page count. A shared counter tracks report starts.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Partial Public Class arReceiptTaxA4
	Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' Shared, so the count carries across every instance in the process and is not reset per
	''' report.
	''' </summary>
	Private Shared _fetchKey As Int32

	Private Sub HandleFetchData(sender As Object, eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
		_invoiceNumber += 1

		' EOF = -1 is True in VB, so if _invoiceNumber starts at 0 and _pageCount is 3, fetches 1
		' to 3 yield rows and the fourth ends the report.
		If _invoiceNumber > _pageCount Then
			eArgs.EOF = -1
		Else
			eArgs.EOF = 0
		End If
	End Sub
	Private Sub UpdatePageIndex(sender As Object, e As System.EventArgs) Handles Me.ReportStart
		' A value below 1, such as the initial 0, becomes 1 rather than being incremented.
		If _fetchKey < 1 Then
			_fetchKey = 1
		Else
			_fetchKey += 1
		End If
	End Sub
	Private Sub ApplyPageSetup(sender As Object, e As System.EventArgs) Handles Me.ReportStart
		With Me.PageSettings
				.Margins.Top = CmToInch(1)
				' Given directly in inches, not converted from centimetres.
				.Margins.Bottom = 0.5F
				.Margins.Left = CmToInch(1)
				.Margins.Right = CmToInch(1)
			'définir l'orientation du papier
				.Orientation = PageOrientation.Portrait
				' Values other than 0, 1 or 2 leave the paper kind unchanged.
				Select Case parEtat.SiretOrder
					Case 0
					.PaperKind = Printing.PaperKind.A4
					Case 1
					.PaperKind = Printing.PaperKind.A4
					Case 2
					.PaperKind = Printing.PaperKind.A5
					.PaperHeight = CmToInch(21)
					.PaperWidth = CmToInch(14.8F)
				End Select
		End With

		txtAccountInfo2.Text = ""
		txtAccountInfo3.Text = ""
		txtAccountInfo4.Text = ""
		txtAccountInfo5.Text = ""
		txtAccountInfo6.Text = ""
		txtAccountInfo7.Text = ""
		txtAccountInfo8.Text = ""
		txtAccountInfo9.Text = ""
		txtAccountInfo10.Text = ""
		txtAccountInfo11.Text = ""
		txtAccountInfo12.Text = ""
		txtAccountInfo13.Text = ""
		txtAccountInfo14.Text = ""
		txtAccountInfo15.Text = ""
		txtAccountInfo16.Text = ""
		txtAccountInfo17.Text = ""
		txtAccountInfo18.Text = ""
		txtAccountInfo19.Text = ""
		txtAccountInfo20.Text = ""
		txtAccountInfo21.Text = ""
		txtAccountInfo22.Text = ""
		txtAccountInfo23.Text = ""
		txtAccountInfo24.Text = ""
		txtAccountInfo25.Text = ""
		txtAccountInfo26.Text = ""
		txtAccountInfo27.Text = ""
		txtAccountInfo28.Text = ""
		txtAccountInfo29.Text = ""
		txtAccountInfo30.Text = ""
		txtAccountInfo31.Text = ""
		txtAccountInfo32.Text = ""
		txtAccountInfo33.Text = ""
		ref1.Text = My.Resources.ResourceManager.GetString("str232")
		ref2.Text = Trim(parEtat.strBloc)

	End Sub
End Class
