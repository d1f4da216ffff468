' Fills in the receipt's page footer each time the report formats it, using the active document's
' invoice form and the settings in RecordStore.Product. A test on the receipt number text picks
' one of two branches. One branch blanks the amount and text fields. The other formats the
' amounts, works out the net amount, ticks the payment-mode boxes, and sets the logo, stamp, bank
' account, tax number and dates. The logo and stamp images are loaded into the class fields on
' first use and reused on later pages. After either branch, the header, title, company name,
' issuer and number labels are always set.
Imports System.IO
Imports Support

Partial Public Class arReceiptTaxA403
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image
    Private stampImage As Image

    ''' <summary>
    ''' Runs once per page footer, so every assignment here is repeated on each page, and controls
    ''' not assigned on a given path keep whatever value they had before.
    ''' </summary>
    Private Sub OnPageFooterFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format

        Dim objSalesInv As frmInvoiceDetail, objInv As frmInvoiceDetail, intDocumentType As Integer, _
            blTest As Boolean, blShow As Boolean

        ' The third argument of String.Compare is the ignore-case flag, read here from stored
        ' resources, and the result is tested against another stored value, so the branch taken
        ' depends on those values as well as on the text.
        blTest = String.Compare(txtReceiptNumber.Text, "", ResourceReader.ReadInt32(252144) <> 0) = ResourceReader.ReadInt32(252148)
        If blTest Then
            objSalesInv = ReportContext.ActiveDocument.InvoiceForm
            txtTotal.Text = ""
            txtWithholding.Text = ""
            txtNetAmount.Text = ""
            txtTotal.Text = ""
            txtWithholding.Text = ""
            txtStamp.Text = ""
            txtNetAmount.Text = ""
            txtDiscount.Text = ""
            txtAmountPaid.Text = ""
            txtAmountInWords.Text = ""
            txtCompanyName.Text = ""
            txtObservation.Text = ""
            objSalesInv = InvoiceDetailFormHolder.Form
        Else
            objInv = ReportContext.ActiveDocument.InvoiceForm
            ' The detailed check box decides whether the real amounts are printed or every amount
            ' shows the form's placeholder text.
            blTest = objInv.chkDetailed.Checked

            If blTest Then
                ' CDbl parses the form text under the current culture, so each source field must
                ' hold a number. The same format string is used for every amount so the formatted
                ' footer text can be read back by CDbl when the net amount is computed.
                txtTotal.Text = Format(CDbl(objInv.txtTotal.Text), StringTable2.GetString(9062))
                txtWithholding.Text = Format(CDbl(objInv.txtWithholdingAmount.Text), StringTable2.GetString(9062))
                lblCustomer.Text = StringTable2.GetString(295484) & objInv.txtCustomer.Text & StringTable2.GetString(10647)
                txtStamp.Text = Format(CDbl(objInv.txtStamp.Text), StringTable2.GetString(9062))
                txtDiscount.Text = Format(CDbl(objInv.txtDiscountAmount.Text), StringTable2.GetString(9062))
                ' The discount is deducted from the net amount only when the document type index
                ' equals the stored value. Otherwise it is printed but not subtracted.
                blTest = objInv.cboDocumentType.SelectedIndex = ResourceReader.ReadInt32(252152)
                If blTest Then
                    ' Example: total 1000, withholding 15, stamp 0.6, discount 50 gives 1000 - 15
                    ' - 0.6 - 50 = 934.4. The branch below, which ignores the discount, would give
                    ' 984.4.
                    txtNetAmount.Text = Format(CDbl(txtTotal.Text) - CDbl(txtWithholding.Text) - CDbl(txtStamp.Text) - CDbl(txtDiscount.Text), StringTable2.GetString(9062))
                Else
                    txtNetAmount.Text = Format(CDbl(txtTotal.Text) - CDbl(txtWithholding.Text) - CDbl(txtStamp.Text), StringTable2.GetString(9062))
                End If
                ' The amount in words is built from the amount paid, not from the net amount. It
                ' is parsed back from the already formatted footer text, then run through
                ' ConvertCharacterSet.
                txtAmountPaid.Text = Format(CDbl(objInv.txtAmountPaid.Text), StringTable2.GetString(9062))
                txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(ConvertAllmontToStr(CDbl(txtAmountPaid.Text)))
            Else
                ' In the non-detailed case, every amount field copies the same placeholder text
                ' from the form, and the amount in words is left blank.
                txtTotal.Text = objInv.txtEmptyValue.Text
                txtWithholding.Text = objInv.txtEmptyValue.Text
                lblCustomer.Text = StringTable2.GetString(295484) & objInv.txtCustomer.Text & StringTable2.GetString(10647)
                txtStamp.Text = objInv.txtEmptyValue.Text
                txtDiscount.Text = objInv.txtEmptyValue.Text
                txtNetAmount.Text = objInv.txtEmptyValue.Text
                txtAmountPaid.Text = objInv.txtEmptyValue.Text
                txtAmountInWords.Text = ""
            End If

            blTest = objInv.chkObservation.Checked
            If blTest Then
                ' The observation is trimmed and every occurrence of one string-table entry is
                ' removed. Prefixing "" turns a Nothing result into an empty string.
                txtObservation.Text = "" & Trim(objInv.txtObservation.Text).Replace(StringTable2.GetString(232), "")
            Else
                txtObservation.Text = ""
            End If

            ' Only indices 0 to 4 are handled. Any other index leaves the four payment check boxes
            ' and the cheque fields as they were.
            Select Case objInv.cboPaymentMode.SelectedIndex
                Case 0
                    chkEspece.Checked = ResourceReader.ReadInt32(252156) <> 0
                    chkCBancaire.Checked = ResourceReader.ReadInt32(252160) <> 0
                    chkCheck.Checked = ResourceReader.ReadInt32(252164) <> 0
                    chkTraite.Checked = ResourceReader.ReadInt32(252168) <> 0
                Case 1
                    chkEspece.Checked = ResourceReader.ReadInt32(252172) <> 0
                    chkCBancaire.Checked = ResourceReader.ReadInt32(252176) <> 0
                    chkCheck.Checked = ResourceReader.ReadInt32(252180) <> 0
                    chkTraite.Checked = ResourceReader.ReadInt32(252184) <> 0
                Case 2
                    chkEspece.Checked = ResourceReader.ReadInt32(252188) <> 0
                    chkCBancaire.Checked = ResourceReader.ReadInt32(252192) <> 0
                    chkCheck.Checked = ResourceReader.ReadInt32(252196) <> 0
                    chkTraite.Checked = ResourceReader.ReadInt32(252200) <> 0
                    ' The cheque date, cheque number and their label visibility are set only for
                    ' indices 2, 3 and 4.
                    txtChequeDate.Text = objInv.dtpChequeDate.Text
                    txtChequeNumber.Text = objInv.txtChequeNumber.Text
                    lblChequeDate.Visible = ResourceReader.ReadInt32(252204) <> 0
                    lblChequeNumber.Visible = ResourceReader.ReadInt32(252208) <> 0
                Case 3
                    chkEspece.Checked = ResourceReader.ReadInt32(252212) <> 0
                    chkCBancaire.Checked = ResourceReader.ReadInt32(252216) <> 0
                    chkCheck.Checked = ResourceReader.ReadInt32(252220) <> 0
                    chkTraite.Checked = ResourceReader.ReadInt32(252224) <> 0
                    txtChequeDate.Text = objInv.dtpChequeDate.Text
                    txtChequeNumber.Text = objInv.txtChequeNumber.Text
                    lblChequeDate.Visible = ResourceReader.ReadInt32(252228) <> 0
                    lblChequeNumber.Visible = ResourceReader.ReadInt32(252232) <> 0
                Case 4
                    chkEspece.Checked = ResourceReader.ReadInt32(252236) <> 0
                    chkCBancaire.Checked = ResourceReader.ReadInt32(252240) <> 0
                    chkCheck.Checked = ResourceReader.ReadInt32(252244) <> 0
                    chkTraite.Checked = ResourceReader.ReadInt32(252248) <> 0
                    txtChequeDate.Text = objInv.dtpChequeDate.Text
                    txtChequeNumber.Text = objInv.txtChequeNumber.Text
                    lblChequeDate.Visible = ResourceReader.ReadInt32(252252) <> 0
                    lblChequeNumber.Visible = ResourceReader.ReadInt32(252256) <> 0
            End Select
            ' The bank name is copied for every payment mode, not only the cheque-like ones.
            txtBank.Text = objInv.txtBank.Text

            blTest = RecordStore.Product.ShowLogo
            If blTest Then
                ' The image path is DatabaseModule.MessageText followed directly by the configured
                ' file name, so any separator must already be part of one of them.
                blShow = File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                If blShow Then
                    ' The loaded image is kept in logoImage and reused on later pages, so a file
                    ' changed during the run is not reread.
                    If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                    picLogo.Image = logoImage
                    picLogo.Visible = ResourceReader.ReadInt32(252260) <> 0
                Else
                    picLogo.Visible = ResourceReader.ReadInt32(252264) <> 0
                End If
            Else
                picLogo.Visible = ResourceReader.ReadInt32(252268) <> 0
            End If

            blShow = RecordStore.Product.ShowStamp
            If blShow Then
                blTest = File.Exists(DatabaseModule.MessageText & RecordStore.Product.StampFile)
                If blTest Then
                    ' The stamp follows the same pattern as the logo: a setting flag, then a
                    ' file-existence check, then a cached load into stampImage.
                    If stampImage Is Nothing Then stampImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.StampFile)
                    picStamp.Image = stampImage
                    picStamp.Visible = ResourceReader.ReadInt32(252272) <> 0
                Else
                    picStamp.Visible = ResourceReader.ReadInt32(252276) <> 0
                End If
            Else
                picStamp.Visible = ResourceReader.ReadInt32(252280) <> 0
            End If

            blShow = RecordStore.Product.ShowBankAccount
            If blShow Then
                ' The Boolean comparison result is turned into 1 or 0 and compared again with a
                ' stored value. The bank account label is set only when that final test holds.
                blTest = If(String.Compare(Trim(RecordStore.Product.BankAccount), "", ResourceReader.ReadInt32(252284) <> 0) = ResourceReader.ReadInt32(252288), 1, 0) = ResourceReader.ReadInt32(252292)
                If blTest Then
                    lblBankAccount.Text = StringTable2.GetString(303845) & RecordStore.Product.BankAccount & StringTable2.GetString(24774)
                    ' The old font is kept and disposed only after the new one is assigned, so the
                    ' label never holds a disposed font. The same swap is used for the tax number
                    ' and the two date labels.
                    Dim oldBankAccountFont As Font = lblBankAccount.Font
                    lblBankAccount.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(252296))
                    If oldBankAccountFont IsNot Nothing Then oldBankAccountFont.Dispose()
                End If
            End If

            blShow = RecordStore.Product.ShowTaxNumber
            If blShow Then
                lblTaxNumber.Text = StringTable2.GetString(303845) & RecordStore.Product.TaxNumber & StringTable2.GetString(24774)
                Dim oldTaxNumberFont As Font = lblTaxNumber.Font
                lblTaxNumber.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(252300))
                If oldTaxNumberFont IsNot Nothing Then oldTaxNumberFont.Dispose()
            End If

            blShow = RecordStore.Product.ShowReceiptDate
            If blShow Then
                ' The receipt date appears only when both the product setting and the form's
                ' print-date check box are on.
                blTest = ReportContext.ActiveDocument.InvoiceForm.chkPrintDate.Checked
                If blTest Then
                    lblDate.Text = Format(ReportContext.ActiveDocument.InvoiceForm.dtpReceiptDate.Value, StringTable2.GetString(22572))
                    Dim oldDateFont As Font = lblDate.Font
                    lblDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(252304))
                    If oldDateFont IsNot Nothing Then oldDateFont.Dispose()
                End If
            End If

            ' The copy's date label depends only on the form's check box, not on the product
            ' setting used for the main date.
            blShow = ReportContext.ActiveDocument.InvoiceForm.chkPrintDate.Checked
            If blShow Then
                lblDateCopy.Text = Format(ReportContext.ActiveDocument.InvoiceForm.dtpReceiptDate.Value, StringTable2.GetString(22572))
                Dim oldDateCopyFont As Font = lblDateCopy.Font
                lblDateCopy.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(252308))
                If oldDateCopyFont IsNot Nothing Then oldDateCopyFont.Dispose()
            End If
            objInv = InvoiceDetailFormHolder.Form
        End If

        ' Concatenating with "" makes a Nothing header text print as empty rather than fail.
        lblHeader.Text = "" & RecordStore.Product.HeaderText
        intDocumentType = ReportContext.ActiveDocument.InvoiceForm.cboDocumentType.SelectedIndex
        ' The document type index picks one of two title prefixes, both wrapped around the invoice
        ' number with the same suffix.
        blShow = intDocumentType = ResourceReader.ReadInt32(252312)
        If blShow Then
            lblTitle.Text = StringTable2.GetString(323279) & ReportContext.ActiveDocument.InvoiceForm.txtNumber.Text & StringTable2.GetString(10647)
        Else
            lblTitle.Text = StringTable2.GetString(295544) & ReportContext.ActiveDocument.InvoiceForm.txtNumber.Text & StringTable2.GetString(10647)
        End If

        txtCompanyName.Text = "" & Trim(RecordStore.Product.CompanyName)
        ' The issuer uses ReceiptCompanyName when the comparison result matches the stored value,
        ' and otherwise falls back to the trimmed CompanyName.
        blShow = If(String.Compare(RecordStore.Product.ReceiptCompanyName, "", ResourceReader.ReadInt32(252316) <> 0) = ResourceReader.ReadInt32(252320), 1, 0) = ResourceReader.ReadInt32(252324)
        If blShow Then
            txtIssuer.Text = "" & Trim(RecordStore.Product.ReceiptCompanyName)
        Else
            txtIssuer.Text = "" & Trim(RecordStore.Product.CompanyName)
        End If

        ' The number label reuses the invoice number shown in the title, with its own string-table
        ' prefix.
        lblNumber.Text = StringTable2.GetString(326240) & ReportContext.ActiveDocument.InvoiceForm.txtNumber.Text & StringTable2.GetString(10647)
    End Sub
End Class
