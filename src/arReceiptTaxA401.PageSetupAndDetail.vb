' Lays out a receipt report from the invoice detail form. When the report starts, the margins,
' orientation and paper size come from stored resources and are converted from centimetres, and
' every text box is blanked. Each detail Format pass then copies one row of the form's details
' grid into the row fields. The row is chosen by _recordCount, which each pass advances, so the
' passes must run in grid order after the start event. Form check boxes decide which text goes
' into the item name and whether the price fields get grid values or the form's empty placeholder.
Imports System.Drawing.Printing
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptTaxA401
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Events"
    Private Sub OnReportStart2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        With Me.PageSettings
            .Margins.Top = CmToInch(ResourceReader.ReadSingle(244588))
            .Margins.Bottom = CmToInch(ResourceReader.ReadSingle(244592))
            .Margins.Left = CmToInch(ResourceReader.ReadSingle(244596))
            .Margins.Right = CmToInch(ResourceReader.ReadSingle(244600))
            .Orientation = CType(ResourceReader.ReadInt32(244604), PageOrientation)
            ' Paper kind follows the stamp position chosen on the form. Index 2 also sets an
            ' explicit width and height, and any other index, including -1 when nothing is
            ' selected, leaves the paper settings unchanged.
            Select Case frmInvoiceDetail.cbStampPosition.SelectedIndex
                Case 0
                    .PaperKind = CType(ResourceReader.ReadInt32(244608), PaperKind)
                Case 1
                    .PaperKind = CType(ResourceReader.ReadInt32(244612), PaperKind)
                Case 2
                    .PaperKind = CType(ResourceReader.ReadInt32(244616), PaperKind)
                    .PaperWidth = CmToInch(ResourceReader.ReadSingle(244620))
                    .PaperHeight = CmToInch(ResourceReader.ReadSingle(244624))
            End Select
        End With
        ' Fields are cleared first so no design-time or leftover text shows before the detail
        ' events fill them.
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        TextBox8.Text = ""
        TextBox9.Text = ""
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""
        TextBox13.Text = ""
        TextBox14.Text = ""
        TextBox15.Text = ""
        TextBox16.Text = ""
        TextBox17.Text = ""
        TextBox18.Text = ""
        TextBox19.Text = ""
        TextBox20.Text = ""
        TextBox21.Text = ""
        txtRowNumber.Text = ""
        txtItemName.Text = ""
        txtQuantity.Text = ""
        txtPrice.Text = ""
        txtTax.Text = ""
        txtTotal.Text = ""
        TextBox22.Text = ""
        txtUnit.Text = ""
        TextBox23.Text = StringTable2.GetString(232)
        lblCustomerName.Text = frmInvoiceDetail.cmbClients.Text.Trim()
    End Sub

    Private Sub OnDetailFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailSection.Format
        ' The row number comes from _lastRowIndex, which this method never changes, while the grid
        ' row read below is picked by _recordCount.
        txtRowNumber.Text = CStr(_lastRowIndex) & StringTable2.GetString(3425)
        With frmInvoiceDetail
            If .chkShowCode.Checked Then
                txtItemName.Text = Trim(CStr(.dgvDetails.Rows(_recordCount).Cells(ResourceReader.ReadInt32(244628)).Value)) & StringTable2.GetString(69588) & Trim(CStr(.dgvDetails.Rows(_recordCount).Cells(ResourceReader.ReadInt32(244632)).Value))
            Else
                txtItemName.Text = Trim(CStr(.dgvDetails.Rows(_recordCount).Cells(ResourceReader.ReadInt32(244636)).Value))
            End If
            ' The suffix is added only when this cell is not blank and chkShowNotes is ticked. The
            ' appended text comes from a different cell index than the one tested.
            If Trim(CStr(.dgvDetails.Rows(_recordCount).Cells(ResourceReader.ReadInt32(244640)).Value)) <> "" Then
                If .chkShowNotes.Checked Then
                    txtItemName.Text = txtItemName.Text & StringTable2.GetString(130359) & Trim(CStr(.dgvDetails.Rows(_recordCount).Cells(ResourceReader.ReadInt32(244656)).Value))
                End If
            End If
            txtQuantity.Text = Format(CDbl(.dgvDetails.Rows(_recordCount).Cells(ResourceReader.ReadInt32(244660)).Value), StringTable2.GetString(9062))
            txtUnit.Text = Trim(CStr(.dgvDetails.Rows(_recordCount).Cells(ResourceReader.ReadInt32(244664)).Value))
        End With
        If frmInvoiceDetail.chkShowPrices.Checked Then
            With frmInvoiceDetail
                txtPrice.Text = Format(CDbl(.dgvDetails.Rows(_recordCount).Cells(ResourceReader.ReadInt32(244668)).Value), StringTable2.GetString(9062))
                If frmInvoiceDetail.rbTaxValue.Checked Then
                    txtTax.Text = Format(CDbl(.dgvDetails.Rows(_recordCount).Cells(ResourceReader.ReadInt32(244672)).Value), StringTable2.GetString(9062))
                Else
                    txtTax.Text = CStr(.dgvDetails.Rows(_recordCount).Cells(ResourceReader.ReadInt32(244676)).Value & StringTable2.GetString(10647))
                End If
                txtTotal.Text = Format(CDbl(.dgvDetails.Rows(_recordCount).Cells(ResourceReader.ReadInt32(244680)).Value), StringTable2.GetString(9062))
            End With
            ' The running _pageScale sum is parsed back from the formatted total text, so it grows
            ' only while prices are shown.
            _pageScale += CDbl(txtTotal.Text)
        Else
            With frmInvoiceDetail
                txtPrice.Text = .txtEmptyValue.Text
                txtTax.Text = .txtEmptyValue.Text
                txtTotal.Text = .txtEmptyValue.Text
            End With
        End If
        ' Advancing _recordCount moves the next Format pass to a later grid row; without it every
        ' detail line would repeat the same row.
        _recordCount = _recordCount + ResourceReader.ReadInt32(244684)
    End Sub
#End Region
End Class
