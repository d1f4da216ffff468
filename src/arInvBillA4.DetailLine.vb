' Fills each detail band of the invoice report from one row of the active document's bill detail
' grid, chosen by the shared _rowCount index, formats its dates and amounts, adds the amounts to
' running totals held in class fields, then moves the index on.
Partial Public Class arInvBillA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub DetailFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        txtLineNumber.Text = CStr(_fetchCount) & Support.StringTable2.GetString(3425)
        Dim c As frmInvBillDetail = Support.ReportContext.ActiveDocument.InvBillDetail
        txtBillNumber.Text = Trim(CStr(c.DetailGrid.Rows(_rowCount).Cells(Support.ResourceReader.ReadInt32(161944)).Value))
        txtBillDate.Text = FormatDateTime(CDate(c.DetailGrid.Rows(_rowCount).Cells(Support.ResourceReader.ReadInt32(161948)).Value), CType(Support.ResourceReader.ReadInt32(161952), DateFormat))
        ' The payment date is shown only when this cell is true; otherwise the field is set empty.
        If CBool(c.DetailGrid.Rows(_rowCount).Cells(Support.ResourceReader.ReadInt32(161956)).Value) Then
            txtPaymentDate.Text = FormatDateTime(CDate(c.DetailGrid.Rows(_rowCount).Cells(Support.ResourceReader.ReadInt32(161960)).Value), CType(Support.ResourceReader.ReadInt32(161964), DateFormat))
        Else
            txtPaymentDate.Text = ""
        End If

        txtFees.Text = Format(CDbl(c.DetailGrid.Rows(_rowCount).Cells(Support.ResourceReader.ReadInt32(161968)).Value), Support.StringTable2.GetString(9062))
        txtpartialFees.Text = Format(CDbl(c.DetailGrid.Rows(_rowCount).Cells(Support.ResourceReader.ReadInt32(161972)).Value), Support.StringTable2.GetString(9062))
        txtPartialExpert.Text = Format(CDbl(c.DetailGrid.Rows(_rowCount).Cells(Support.ResourceReader.ReadInt32(161976)).Value), Support.StringTable2.GetString(9062))

        ' Totals add the formatted amounts parsed back to numbers, so they sum the values the rows
        ' print.
        _subtotalAmount = _subtotalAmount + CDbl(txtFees.Text)
        _sumBalance = _sumBalance + CDbl(txtpartialFees.Text)
        _sumPaid = _sumPaid + CDbl(txtPartialExpert.Text)

        ' The index moves only after every cell of this row has been read.
        _rowCount = _rowCount + Support.ResourceReader.ReadInt32(161980)
    End Sub

End Class
