' Sets up and fills a receipt report from the state of frmInvoiceDetail. When the report starts,
' SetupPage sets page margins, orientation and paper size, blanks the text boxes, and fills the
' title and receipt number. Each time the detail section is formatted, FormatDetail copies one row
' of dgvItems into the detail boxes and then advances RowCount to select the next row. RowCount
' and RunningTotal are shared across detail passes, so RowCount must already hold a valid row
' index when the first detail is formatted.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptTaxA409
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub SetupPage(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        With Me.PageSettings
            ' Margins are read in centimetres and passed through CmToInch before being assigned.
            .Margins.Top = CmToInch(ResourceReader.ReadSingle(273668))
            .Margins.Bottom = CmToInch(ResourceReader.ReadSingle(273672))
            .Margins.Left = CmToInch(ResourceReader.ReadSingle(273676))
            .Margins.Right = CmToInch(ResourceReader.ReadSingle(273680))
            .Orientation = CType(ResourceReader.ReadInt32(273684), PageOrientation)
            ' Index 2 keeps the Letter paper kind but replaces its height and width. Any other
            ' index leaves the paper kind unchanged.
            Select Case frmInvoiceDetail.cboPaperSize.SelectedIndex
                Case 0 : .PaperKind = System.Drawing.Printing.PaperKind.A4
                Case 1 : .PaperKind = System.Drawing.Printing.PaperKind.Letter
                Case 2
                    .PaperKind = System.Drawing.Printing.PaperKind.Letter
                    .PaperHeight = CmToInch(ResourceReader.ReadSingle(273700))
                    .PaperWidth = CmToInch(ResourceReader.ReadSingle(273704))
            End Select
        End With

        ' Every box starts empty. The detail boxes are refilled for each row in FormatDetail, but
        ' txtField01 to txtField22 are only cleared here.
        txtField01.Text = ""
        txtField02.Text = ""
        txtField03.Text = ""
        txtField04.Text = ""
        txtField05.Text = ""
        txtField06.Text = ""
        txtField07.Text = ""
        txtField08.Text = ""
        txtField09.Text = ""
        txtField10.Text = ""
        txtField11.Text = ""
        txtField12.Text = ""
        txtField13.Text = ""
        txtField14.Text = ""
        txtField15.Text = ""
        txtField16.Text = ""
        txtField17.Text = ""
        txtField18.Text = ""
        txtField19.Text = ""
        txtField20.Text = ""
        txtField21.Text = ""
        txtLineNo.Text = ""
        txtDescription.Text = ""
        txtQuantity.Text = ""
        txtUnitPrice.Text = ""
        txtTax.Text = ""
        txtAmount.Text = ""
        txtField22.Text = ""
        txtUnit.Text = ""
        txtTitle.Text = StringTable2.GetString(232)
        lblReceiptNo.Text = Trim(frmInvoiceDetail.txtInvoiceNo.Text)
    End Sub

    Private Sub FormatDetail(ByVal sender As Object, ByVal e As EventArgs) Handles DetailSection.Format
        ' The line number comes from RecordIndex, while the grid row comes from RowCount, which is
        ' a separate counter.
        txtLineNo.Text = CStr(RecordIndex) & StringTable2.GetString(3425)
        With frmInvoiceDetail
            If .chkShowItemCode.Checked Then
                ' When item codes are shown, the description joins two cells with a separator
                ' string. Otherwise it is taken from a single cell.
                txtDescription.Text = Trim(CStr(.dgvItems.Rows(RowCount).Cells(ResourceReader.ReadInt32(273708)).Value)) & StringTable2.GetString(69588) & Trim(CStr(.dgvItems.Rows(RowCount).Cells(ResourceReader.ReadInt32(273712)).Value))
            Else
                txtDescription.Text = Trim(CStr(.dgvItems.Rows(RowCount).Cells(ResourceReader.ReadInt32(273716)).Value))
            End If
            ' Remarks are appended only when the tested cell is non-blank and chkShowRemarks is
            ' checked.
            If Trim(CStr(.dgvItems.Rows(RowCount).Cells(ResourceReader.ReadInt32(273720)).Value)) <> "" Then
                If .chkShowRemarks.Checked Then
                    txtDescription.Text = txtDescription.Text & StringTable2.GetString(130359) & Trim(CStr(.dgvItems.Rows(RowCount).Cells(ResourceReader.ReadInt32(273736)).Value))
                End If
            End If
            ' CDbl raises an exception for a blank or non-numeric cell, so the quantity cell must
            ' hold a number.
            txtQuantity.Text = Format(CDbl(.dgvItems.Rows(RowCount).Cells(ResourceReader.ReadInt32(273740)).Value), StringTable2.GetString(9062))
            txtUnit.Text = Trim(CStr(.dgvItems.Rows(RowCount).Cells(ResourceReader.ReadInt32(273744)).Value))
        End With
        If frmInvoiceDetail.chkShowPrices.Checked Then
            With frmInvoiceDetail
                txtUnitPrice.Text = Format(CDbl(.dgvItems.Rows(RowCount).Cells(ResourceReader.ReadInt32(273748)).Value), StringTable2.GetString(9062))
                If frmInvoiceDetail.optTaxAmount.Checked Then
                    txtTax.Text = Format(CDbl(.dgvItems.Rows(RowCount).Cells(ResourceReader.ReadInt32(273752)).Value), StringTable2.GetString(9062))
                Else
                    ' When optTaxAmount is unchecked, the tax cell is formatted with a different
                    ' format string.
                    txtTax.Text = Format(CDbl(.dgvItems.Rows(RowCount).Cells(ResourceReader.ReadInt32(273756)).Value), StringTable2.GetString(10647))
                End If
                txtAmount.Text = Format(CDbl(.dgvItems.Rows(RowCount).Cells(ResourceReader.ReadInt32(273760)).Value), StringTable2.GetString(9062))
            End With
            ' The amount is added as displayed, so the total carries the format's rounding rather
            ' than the raw cell value.
            RunningTotal += CDbl(txtAmount.Text)
        Else
            With frmInvoiceDetail
                ' With prices hidden, the placeholder text fills all three price boxes and
                ' RunningTotal is unchanged.
                txtUnitPrice.Text = .txtNoPrice.Text
                txtTax.Text = .txtNoPrice.Text
                txtAmount.Text = .txtNoPrice.Text
            End With
        End If
        ' This advance must come after every read of the current row, so that the next detail pass
        ' reads the following grid row.
        RowCount = RowCount + ResourceReader.ReadInt32(273764)
    End Sub
End Class
