' Fills one detail band of the report each time its Format event fires, reading cells from the
' active invoice detail form's items grid at row _rowCount and writing formatted text into the
' band's text boxes. Switches on that form choose how the description is built and whether rate,
' amount and net amount are computed or blanked. The fields _rowCount and _rowHeight carry state
' from one Format call to the next: each call adds the net amount to _rowHeight and advances
' _rowCount, so successive bands read successive grid rows.
Imports Support

Partial Public Class arReceiptA406
	Inherits DataDynamics.ActiveReports.ActiveReport

	Private Sub DetailFormat(ByVal sender As Object, ByVal e As EventArgs) Handles ReportDetail.Format
		' The serial number text depends only on _invoiceId, not on the grid row.
		ProtectedSelfHolder040.Invoke(Me.txtSerialNo, DayHolder.Apply(SelfHolder007.Apply(_invoiceId), StringTable2.GetString(3425)))
		Dim invoiceForm As frmInvoiceDetail = ReportContext.ActiveDocument.InvoiceDetail
		' With IncludeDetails set, the description joins two cells of the current row with a
		' string-table separator; otherwise it shows a single cell.
		If BoolConverter.Invoke(invoiceForm.IncludeDetails) Then
			ProtectedSelfHolder040.Invoke(Me.txtDescription, InstanceHolder095.Apply(SelfHolder042.Apply(SharedHolder062.Apply(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(invoiceForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204536))))), StringTable2.GetString(69588), SelfHolder042.Apply(SharedHolder062.Apply(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(invoiceForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204540)))))))
		Else
			ProtectedSelfHolder040.Invoke(Me.txtDescription, SelfHolder042.Apply(SharedHolder062.Apply(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(invoiceForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204544))))))
		End If
		' Quantity is parsed to a double and then formatted with the same string-table entry that
		' rate, amount and net amount use below.
		ProtectedSelfHolder040.Invoke(Me.txtQuantity, SlotHolder026.Apply(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(invoiceForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204548)))), StringTable2.GetString(9062)))
		ProtectedSelfHolder040.Invoke(Me.txtUnit, SelfHolder042.Apply(SharedHolder062.Apply(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(invoiceForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204552))))))
		' A cell's text is tested by SlotHolder106 against the empty string with a resource flag,
		' and the result is mapped to 1 or 0 and compared with a resource value; only a match lets
		' IncludeExtra extend the description.
		If If(SlotHolder106.Apply(SelfHolder042.Apply(SharedHolder062.Apply(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(invoiceForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204556))))), "", ResourceReader.ReadInt32(204560) <> 0) = ResourceReader.ReadInt32(204564), 1, 0) = ResourceReader.ReadInt32(204568) Then
			If BoolConverter.Invoke(invoiceForm.IncludeExtra) Then
				' Appends to the text already in txtDescription, so it must run after the
				' description is set above.
				ProtectedSelfHolder040.Invoke(Me.txtDescription, InstanceHolder095.Apply(TextConverter.Invoke(Me.txtDescription), StringTable2.GetString(130359), SelfHolder042.Apply(SharedHolder062.Apply(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(invoiceForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204572)))))))
			End If
		End If
		invoiceForm = InvoiceDetailFormHolder.Form
		If BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.ShowRates) Then
			Dim detailForm As frmInvoiceDetail = ReportContext.ActiveDocument.InvoiceDetail
			ProtectedSelfHolder040.Invoke(Me.txtRate, SlotHolder026.Apply(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(detailForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204576)))), StringTable2.GetString(9062)))
			' UseListedAmount takes the amount straight from a cell; otherwise the amount is
			' computed from three other cells.
			If CheckedStateReader.Invoke(ReportContext.ActiveDocument.InvoiceDetail.UseListedAmount) Then
				ProtectedSelfHolder040.Invoke(Me.txtAmount, SlotHolder026.Apply(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(detailForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204580)))), StringTable2.GetString(9062)))
			Else
				' Two cells are multiplied, divided by a resource double and multiplied by the
				' number at the start of a third cell; for example, cells 4 and 25 give 100 before
				' the division.
				ProtectedSelfHolder040.Invoke(Me.txtAmount, AmountToTextConverter.Invoke(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(detailForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204584)))) * ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(detailForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204588)))) / ResourceReader.ReadDouble(204592) * LeadingNumberReader.Invoke(BoxedValueCopier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(detailForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204600)))))))
			End If
			' Net amount is a cell value plus the amount text parsed back to a number, so
			' txtAmount must be filled first.
			ProtectedSelfHolder040.Invoke(Me.txtNetAmount, SlotHolder026.Apply(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(detailForm.ItemsGrid), _rowCount)), ResourceReader.ReadInt32(204604)))) + DoubleConverter.Apply(TextConverter.Invoke(Me.txtAmount)), StringTable2.GetString(9062)))
			detailForm = InvoiceDetailFormHolder.Form
			' Adds each row's net amount into _rowHeight, so it sums over all rows formatted so
			' far.
			_rowHeight = _rowHeight + DoubleConverter.Apply(TextConverter.Invoke(Me.txtNetAmount))
		Else
			Dim plainForm As frmInvoiceDetail = ReportContext.ActiveDocument.InvoiceDetail
			' When rates are off, rate, amount and net amount all show the form's EmptyText, and
			' _rowHeight is left unchanged.
			ProtectedSelfHolder040.Invoke(Me.txtRate, Holder045.Invoke(plainForm.EmptyText))
			ProtectedSelfHolder040.Invoke(Me.txtAmount, Holder045.Invoke(plainForm.EmptyText))
			ProtectedSelfHolder040.Invoke(Me.txtNetAmount, Holder045.Invoke(plainForm.EmptyText))
			plainForm = InvoiceDetailFormHolder.Form
		End If
		' Advancing _rowCount here makes the next Format call read the following grid row.
		_rowCount = _rowCount + ResourceReader.ReadInt32(204608)
	End Sub
End Class
