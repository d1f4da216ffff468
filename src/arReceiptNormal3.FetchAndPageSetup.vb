' Sets up and drives a receipt report on the ActiveReports engine through three event handlers. At
' report start it applies margins, orientation and paper size, choosing the paper by the active
' document's PaperType setting. It then blanks a fixed set of text boxes and fills in the footer
' note. While fetching rows it keeps a running count and signals end of data once that count
' passes the MaxRows limit. Each page start moves a separate instance counter, and both counters
' are fields that keep their values across calls.
Partial Public Class arReceiptNormal3
	Inherits DataDynamics.ActiveReports.ActiveReport

	Private WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
	Private WithEvents TxtTaxIncome As DataDynamics.ActiveReports.TextBox
	Private WithEvents TxtNetDiscount As DataDynamics.ActiveReports.TextBox
	Private WithEvents TxtNetTotal As DataDynamics.ActiveReports.TextBox
	Private WithEvents TxtGrandTotal As DataDynamics.ActiveReports.TextBox
	Private WithEvents TxtSumDiscount As DataDynamics.ActiveReports.TextBox
	Private WithEvents TxtSpecialDiscount As DataDynamics.ActiveReports.TextBox

	Private Sub OnDetailFetch(ByVal a As Object, ByVal b As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
		' The step added on each fetch is read from the constant table, so how fast the count
		' grows per row depends on that entry.
		_detailCount = _detailCount + Support.ConstantTable.ReadInt32(233580)
		' Checked on every fetch, so each fetch's EOF flag follows from how many rows came before
		' it compared with the MaxRows limit.
		If _detailCount > Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.Settings.MaxRows) Then
			' End of data is set from whether a table entry is nonzero, and the two branches read
			' different entries.
			Support.FetchEofSetter.Invoke(b, Support.ConstantTable.ReadInt32(233584) <> 0)
		Else
			Support.FetchEofSetter.Invoke(b, Support.ConstantTable.ReadInt32(233588) <> 0)
		End If
	End Sub

	Private Sub OnPageStart(ByVal a As Object, ByVal b As EventArgs) Handles Me.PageStart
		' The comparison is turned into 1 or 0 and matched against a table entry, which decides
		' whether the counter is reset or stepped. The reset value and the step come from further
		' entries.
		If If(_instanceCount < Support.ConstantTable.ReadInt32(233592), 1, 0) = Support.ConstantTable.ReadInt32(233596) Then
			_instanceCount = Support.ConstantTable.ReadInt32(233600)
		Else
			_instanceCount = _instanceCount + Support.ConstantTable.ReadInt32(233604)
		End If
	End Sub

	Private Sub OnReportStart(ByVal a As Object, ByVal b As EventArgs) Handles Me.ReportStart
		' All the margin and paper changes below are made on this one page settings object, except
		' the paper kind in case 3.
		Dim c As DataDynamics.ActiveReports.PageSettings = Support.PageSettingsGetter.Invoke(Me)
		' Each margin is read as a single from the table and passed through ConvertUnits before it
		' is set on the margins object.
		Support.LeftMarginSetter.Invoke(Support.PageMarginsReader.Invoke(c), Support.InstanceHolder108.ConvertUnits(Support.ConstantTable.ReadSingle(233608)))
		Support.RightMarginSetter.Invoke(Support.PageMarginsReader.Invoke(c), Support.InstanceHolder108.ConvertUnits(Support.ConstantTable.ReadSingle(233612)))
		Support.TopMarginSetter.Invoke(Support.PageMarginsReader.Invoke(c), Support.InstanceHolder108.ConvertUnits(Support.ConstantTable.ReadSingle(233616)))
		Support.BottomMarginSetter.Invoke(Support.PageMarginsReader.Invoke(c), Support.InstanceHolder108.ConvertUnits(Support.ConstantTable.ReadSingle(233620)))
		Support.PageOrientationSetter.Invoke(c, CType(Support.ConstantTable.ReadInt32(233624), DataDynamics.ActiveReports.Document.PageOrientation))
		' PaperType is converted to an integer. Any value other than 0 to 3 matches no case and
		' leaves the paper kind and size unchanged.
		Select Case Support.ReceiptHolder.ToInt32(Support.ReportContext.ActiveDocument.Settings.PaperType)
			Case 0
				Support.PaperKindSetter.Invoke(c, CType(Support.ConstantTable.ReadInt32(233628), System.Drawing.Printing.PaperKind))
			Case 1
				Support.PaperKindSetter.Invoke(c, CType(Support.ConstantTable.ReadInt32(233632), System.Drawing.Printing.PaperKind))
			Case 2
				Support.PaperKindSetter.Invoke(c, CType(Support.ConstantTable.ReadInt32(233636), System.Drawing.Printing.PaperKind))
				' Only cases 2 and 3 set an explicit paper height and width, converted the same
				' way as the margins.
				Support.PaperHeightSetter.Invoke(c, Support.InstanceHolder108.ConvertUnits(Support.ConstantTable.ReadSingle(233640)))
				Support.PaperWidthSetter.Invoke(c, Support.InstanceHolder108.ConvertUnits(Support.ConstantTable.ReadSingle(233644)))
			Case 3
				' Case 3 overrides the orientation set above. It then sets the paper kind on page
				' settings fetched again from the report, not through c.
				Support.PageOrientationSetter.Invoke(c, CType(Support.ConstantTable.ReadInt32(233648), DataDynamics.ActiveReports.Document.PageOrientation))
				Support.PaperKindSetter.Invoke(Support.PageSettingsGetter.Invoke(Me), CType(Support.ConstantTable.ReadInt32(233652), System.Drawing.Printing.PaperKind))
				Support.PaperHeightSetter.Invoke(c, Support.InstanceHolder108.ConvertUnits(Support.ConstantTable.ReadSingle(233656)))
				Support.PaperWidthSetter.Invoke(c, Support.InstanceHolder108.ConvertUnits(Support.ConstantTable.ReadSingle(233660)))
		End Select
		c = Support.PageSettingsHolder.PageSettings
		' These boxes are set to empty text at every report start, so each run begins with them
		' blank.
		Support.ProtectedSelfHolder040.SetText(TxtNetTotal, "")
		Support.ProtectedSelfHolder040.SetText(TxtField1, "")
		Support.ProtectedSelfHolder040.SetText(TxtField2, "")
		Support.ProtectedSelfHolder040.SetText(TxtField3, "")
		Support.ProtectedSelfHolder040.SetText(TxtField4, "")
		Support.ProtectedSelfHolder040.SetText(TxtField5, "")
		Support.ProtectedSelfHolder040.SetText(TxtField6, "")
		Support.ProtectedSelfHolder040.SetText(TxtField7, "")
		Support.ProtectedSelfHolder040.SetText(TxtField8, "")
		Support.ProtectedSelfHolder040.SetText(TxtField9, "")
		Support.ProtectedSelfHolder040.SetText(TxtField10, "")
		Support.ProtectedSelfHolder040.SetText(TxtField11, "")
		Support.ProtectedSelfHolder040.SetText(TxtField12, "")
		Support.ProtectedSelfHolder040.SetText(TxtField13, "")
		Support.ProtectedSelfHolder040.SetText(TxtField14, "")
		Support.ProtectedSelfHolder040.SetText(TxtField15, "")
		Support.ProtectedSelfHolder040.SetText(TxtField16, "")
		Support.ProtectedSelfHolder040.SetText(TxtField17, "")
		Support.ProtectedSelfHolder040.SetText(TxtField18, "")
		Support.ProtectedSelfHolder040.SetText(TxtField19, "")
		' The footer note is read from the active document's settings through GetValue and trimmed
		' of spaces before it is shown.
		Support.TextSetter.SetText(TxtFooterNote, Support.SpaceTrimmer.Invoke(Support.Holder045.GetValue(Support.ReportContext.ActiveDocument.Settings.FooterNote)))
	End Sub
End Class
