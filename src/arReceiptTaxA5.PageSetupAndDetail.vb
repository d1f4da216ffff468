' Lays out the page and fills each detail band of an ActiveReports receipt from the invoice form's
' line grid. HandleReportStart runs first: it sets margins, picks paper settings by the selected
' document type, blanks every field and sets the title. HandleDetailFormat then runs once per
' detail band, reading row _detailCount of frmInvoiceDetail.grdLines and advancing that index at
' the end. It also adds each printed amount to _runningTotal, so the total covers only rows
' rendered while money printing is on.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptTaxA5
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub HandleReportStart(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Me.ReportStart
        With Me.PageSettings
            ' Each margin is read from the resource store as a single and passed through CmToInch
            ' before being assigned.
            .Margins.Left = CmToInch(Support.ResourceReader.ReadSingle(280636))
            .Margins.Right = CmToInch(Support.ResourceReader.ReadSingle(280640))
            .Margins.Top = CmToInch(Support.ResourceReader.ReadSingle(280644))
            .Margins.Bottom = CmToInch(Support.ResourceReader.ReadSingle(280648))

            ' Paper orientation, kind and size change only when the document combo's index matches
            ' the resource-read case value; any other selection keeps the report's existing page
            ' settings.
            Select Case frmInvoiceDetail.cmbDocument.SelectedIndex
                Case Support.ResourceReader.ReadInt32(280652)
                    .Orientation = CType(Support.ResourceReader.ReadInt32(280656), PageOrientation)
                    .PaperKind = CType(Support.ResourceReader.ReadInt32(280660), System.Drawing.Printing.PaperKind)
                    .PaperWidth = CmToInch(Support.ResourceReader.ReadSingle(280664))
                    .PaperHeight = CmToInch(Support.ResourceReader.ReadSingle(280668))
            End Select
        End With

        ' Every field starts empty, so nothing shows until HandleDetailFormat or other code fills
        ' it.
        txtCustCode.Text = ""
        txtRIF.Text = ""
        txtContact.Text = ""
        txtPhone.Text = ""
        txtFax.Text = ""
        txtAddress.Text = ""
        txtCity.Text = ""
        txtTransactionType.Text = ""
        txtInvoiceNumber.Text = ""
        txtPaymentTerms.Text = ""
        txtPurchaseOrder.Text = ""
        txtDueDate.Text = ""
        txtInvoiceDate.Text = ""
        txtControlNumber.Text = ""
        txtNroEntrega.Text = ""
        txtEmissionDate.Text = ""
        txtPaymentDate.Text = ""
        txtPaymentMethod.Text = ""
        txtDeliveryMethod.Text = ""
        txtRIFComprador.Text = ""
        txtNumber.Text = ""
        txtDescripItem.Text = ""
        txtQuantityDetail.Text = ""
        txtPriceDetail.Text = ""
        txtAmountDiscountDetail.Text = ""
        txtAmountWTax.Text = ""
        txtPercentageDetail.Text = ""
        txtVatIDDetail.Text = ""
        txtTaxAmountDetail.Text = ""

        txtDocumentTitle.Text = UCase(frmInvoiceDetail.lblDocumentTitle.Text)
    End Sub

    Private Sub HandleDetailFormat(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail.Format
        ' Builds the number text from _currentPage joined with a string-table suffix.
        txtNumber.Text = _currentPage & Support.StringTable2.GetString(3425)

        With frmInvoiceDetail
            If .chk_Servicio.Checked Then
                ' With the service box checked, the description joins two grid cells around a
                ' separator string; otherwise it uses one cell.
                txtDescripItem.Text = Trim(CStr(.grdLines.Rows(_detailCount).Cells(Support.ResourceReader.ReadInt32(280672)).Value)) & Support.StringTable2.GetString(69588) & Trim(CStr(.grdLines.Rows(_detailCount).Cells(Support.ResourceReader.ReadInt32(280676)).Value))
            Else
                txtDescripItem.Text = Trim(CStr(.grdLines.Rows(_detailCount).Cells(Support.ResourceReader.ReadInt32(280680)).Value))
            End If

            ' Extra text is appended only when one cell is non-blank and chkShowDetail is checked;
            ' the appended value is read from a separately indexed cell.
            If Trim(CStr(.grdLines.Rows(_detailCount).Cells(Support.ResourceReader.ReadInt32(280684)).Value)) <> "" Then
                If .chkShowDetail.Checked Then
                    txtDescripItem.Text = txtDescripItem.Text & Support.StringTable2.GetString(130359) & Trim(CStr(.grdLines.Rows(_detailCount).Cells(Support.ResourceReader.ReadInt32(280700)).Value))
                End If
            End If

            ' CDbl throws on a non-numeric cell, which stops the report at that row.
            txtQuantityDetail.Text = Format(CDbl(.grdLines.Rows(_detailCount).Cells(Support.ResourceReader.ReadInt32(280704)).Value), Support.StringTable2.GetString(9062))
            txtVatIDDetail.Text = Trim(CStr(.grdLines.Rows(_detailCount).Cells(Support.ResourceReader.ReadInt32(280708)).Value))
        End With

        If frmInvoiceDetail._chkPrintMoney.Checked Then
            With frmInvoiceDetail
                txtPriceDetail.Text = Format(CDbl(.grdLines.Rows(_detailCount).Cells(Support.ResourceReader.ReadInt32(280712)).Value), Support.StringTable2.GetString(9062))

                ' With the radio checked, the discount is a formatted number; otherwise the raw
                ' cell value is joined with a suffix string and left unformatted.
                If frmInvoiceDetail._discountBahtRadio.Checked Then
                    txtAmountDiscountDetail.Text = Format(CDbl(.grdLines.Rows(_detailCount).Cells(Support.ResourceReader.ReadInt32(280716)).Value), Support.StringTable2.GetString(9062))
                Else
                    txtAmountDiscountDetail.Text = CStr(.grdLines.Rows(_detailCount).Cells(Support.ResourceReader.ReadInt32(280720)).Value & Support.StringTable2.GetString(10647))
                End If

                txtAmountWTax.Text = Format(CDbl(.grdLines.Rows(_detailCount).Cells(Support.ResourceReader.ReadInt32(280724)).Value), Support.StringTable2.GetString(9062))
            End With

            ' The total is parsed back from the formatted text, so it adds exactly the printed
            ' amount.
            _runningTotal += CDbl(txtAmountWTax.Text)
        Else
            With frmInvoiceDetail
                ' With money printing off, all three amount fields show lblEmpty's text and
                ' _runningTotal stays unchanged.
                txtPriceDetail.Text = .lblEmpty.Text
                txtAmountDiscountDetail.Text = .lblEmpty.Text
                txtAmountWTax.Text = .lblEmpty.Text
            End With
        End If

        ' Advancing the index here makes the next Format call read the following row; an index
        ' past the grid's last row makes the Rows lookup throw.
        _detailCount += Support.ResourceReader.ReadInt32(280728)
    End Sub

End Class
