' Fills each report detail band from the frmInvoiceDetail grid row at _detailIndex, with that
' form's check boxes choosing which cells are shown. It also adds each printed amount to
' _printScale and then moves _detailIndex on, so bands consume grid rows in order.
#Region "Imports"
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

#End Region

Partial Public Class arReceiptTaxA407
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "FormatDetail"
    ''' <summary>
    ''' Runs once per detail band, so the grid row read depends on how many bands have already
    ''' formatted.
    ''' </summary>
    Private Sub FormatDetail(sender As Object, e As EventArgs) Handles ReportDetail.Format
        txtCounter.Text = CStr(_pageCounter) & StringTable2.GetString(3425)

        With My.Forms.frmInvoiceDetail
            If .chkShowDetail.Checked Then
                ' With detail shown, two cells are joined by a separator; otherwise only one cell
                ' is used.
                txtDescription.Text = Trim(.dgvDetail.Rows(_detailIndex).Cells(ResourceReader.ReadInt32(267044)).Value) & StringTable2.GetString(69588) & Trim(.dgvDetail.Rows(_detailIndex).Cells(ResourceReader.ReadInt32(267048)).Value)
            Else
                txtDescription.Text = Trim(.dgvDetail.Rows(_detailIndex).Cells(ResourceReader.ReadInt32(267052)).Value)
            End If

            ' Notes are appended only when this cell is non-blank and chkAddNotes is checked.
            If Trim(.dgvDetail.Rows(_detailIndex).Cells(ResourceReader.ReadInt32(267056)).Value) <> "" Then
                If .chkAddNotes.Checked Then
                    txtDescription.Text = txtDescription.Text & StringTable2.GetString(130359) & Trim(.dgvDetail.Rows(_detailIndex).Cells(ResourceReader.ReadInt32(267072)).Value)
                End If
            End If

            ' An empty or non-numeric cell makes CDbl throw here.
            txtQuantity.Text = Format(CDbl(.dgvDetail.Rows(_detailIndex).Cells(ResourceReader.ReadInt32(267076)).Value), StringTable2.GetString(9062))
            txtCode.Text = Trim(.dgvDetail.Rows(_detailIndex).Cells(ResourceReader.ReadInt32(267080)).Value)
        End With

        If My.Forms.frmInvoiceDetail.chkShowPrices.Checked Then
            With My.Forms.frmInvoiceDetail
                txtPrice.Text = Format(CDbl(.dgvDetail.Rows(_detailIndex).Cells(ResourceReader.ReadInt32(267084)).Value), StringTable2.GetString(9062))

                If My.Forms.frmInvoiceDetail.optDiscountAmount.Checked Then
                    txtDiscount.Text = Format(CDbl(.dgvDetail.Rows(_detailIndex).Cells(ResourceReader.ReadInt32(267088)).Value), StringTable2.GetString(9062))
                Else
                    ' This discount cell is shown raw with a suffix, not through the numeric
                    ' format.
                    txtDiscount.Text = .dgvDetail.Rows(_detailIndex).Cells(ResourceReader.ReadInt32(267092)).Value & StringTable2.GetString(10647)
                End If

                txtAmount.Text = Format(CDbl(.dgvDetail.Rows(_detailIndex).Cells(ResourceReader.ReadInt32(267096)).Value), StringTable2.GetString(9062))
            End With

            ' The total is parsed back from the formatted text, so it only grows when prices are
            ' shown.
            _printScale += CDbl(txtAmount.Text)
        Else
            With My.Forms.frmInvoiceDetail
                txtPrice.Text = .lblNoPrice.Text
                txtDiscount.Text = .lblNoPrice.Text
                txtAmount.Text = .lblNoPrice.Text
            End With
        End If

        ' The next Format call reads the row this leaves _detailIndex pointing at.
        _detailIndex += ResourceReader.ReadInt32(267100)
    End Sub
#End Region
End Class
