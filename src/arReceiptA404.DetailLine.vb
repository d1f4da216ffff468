' Fills one receipt detail line each time the band formats, reading from the item grid of the
' active invoice document. _pageIndex picks the grid row and moves forward at the end of each
' call, so successive Format events walk the rows in order. Prices, tax and amounts appear only
' when the amounts checkbox is ticked, and only then are they added to _runningTotal.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Drawing.Printing

Partial Public Class arReceiptA404
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub FormatDetail(sender As Object, e As EventArgs) Handles Detail1.Format
        txtLineNo.Text = _detailRowIndex & Support.StringTable2.GetString(3425)

        With Support.ReportContext.ActiveDocument.InvoiceDetail
            txtItemCode.Text = Trim(CStr(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197860)).Value))
            txtItemDescription.Text = Trim(CStr(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197864)).Value))
            txtQuantity.Text = Format(CDbl(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197868)).Value), Support.StringTable2.GetString(9062))
            txtUnit.Text = Trim(CStr(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197872)).Value))

            ' The description gets the extra cell's text appended only when another cell is
            ' non-blank and the print checkbox is ticked.
            If Trim(CStr(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197876)).Value)) <> "" Then
                If .ckbToPrintItDt.Checked Then
                    txtItemDescription.Text = txtItemDescription.Text & Support.StringTable2.GetString(130359) & Trim(CStr(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197892)).Value))
                End If
            End If
        End With

        If My.Forms.frmInvoiceDetail.chkPrintAmounts.Checked Then
            With Support.ReportContext.ActiveDocument.InvoiceDetail
                txtPrice.Text = Format(CDbl(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197896)).Value), Support.StringTable2.GetString(9062))
                If .chkUseTaxColumn.Checked Then
                    txtTax.Text = Format(CDbl(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197900)).Value), Support.StringTable2.GetString(9062))
                Else
                    ' Without a tax column, tax is two cells multiplied together, divided by a
                    ' resource constant, then multiplied by a fourth cell.
                    txtTax.Text = Format(CDbl(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197904)).Value) * CDbl(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197908)).Value) / Support.ResourceReader.ReadDouble(197912) * CDec(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197920)).Value), Support.StringTable2.GetString(9062))
                End If
                ' Tax is read back from its formatted text, so any rounding from the format string
                ' carries into the amount.
                txtAmount.Text = Format(CDbl(.grdItems.Rows(_pageIndex).Cells(Support.ResourceReader.ReadInt32(197924)).Value) + CDbl(txtTax.Text), Support.StringTable2.GetString(9062))
            End With
            ' The running total adds the formatted amount, so it sums the displayed rounded
            ' values.
            _runningTotal += CDbl(txtAmount.Text)
        Else
            With Support.ReportContext.ActiveDocument.InvoiceDetail
                ' All three money fields show the same placeholder text.
                txtPrice.Text = .lblHidden.Text
                txtTax.Text = .lblHidden.Text
                txtAmount.Text = .lblHidden.Text
            End With
        End If

        ' This must stay last, since every read above uses the current _pageIndex.
        _pageIndex += Support.ResourceReader.ReadInt32(197928)
    End Sub
End Class
