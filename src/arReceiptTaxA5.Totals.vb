' Fills the receipt report's totals, payment, picture, date, title and layout fields when the
' report starts, reading values from the open frmInvoiceDetail form. A blank reference clears the
' totals and skips everything else. Otherwise, with tax applied, form amounts are formatted and
' the net amount is recomputed from the report's own formatted boxes. Without tax, the grand total
' text is copied into each amount box instead. Logo, stamp, dates, title, footer and layout are
' then set for both branches, so the amount boxes must be filled before the net amount is derived.
Option Compare Text

Imports Support

Partial Class arReceiptTaxA5
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub OnReportStart2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' A blank reference ends the work after clearing the amounts, so the images, dates, title,
        ' footer and layout keep their designer settings; Option Compare Text makes this string
        ' comparison case-insensitive.
        If txtReference.Text = "" Then
            With frmInvoiceDetail
                txtTotalHT.Text = ""
                txtDiscount.Text = ""
                txtNetAmount.Text = ""
                txtTotalHT.Text = ""
                txtDiscount.Text = ""
                txtDeposit.Text = ""
                txtNetAmount.Text = ""
                txtRetention.Text = ""
                txtTotalTTC.Text = ""
                txtAmountInWords.Text = ""
                txtFooterNote.Text = ""
                txtRemarks.Text = ""
            End With
        Else
            With frmInvoiceDetail
                If .chkApplyTax.Checked Then
                    ' CDbl parses the form text with the current culture, so blank or non-numeric
                    ' text raises InvalidCastException and stops the report start.
                    txtTotalHT.Text = Format(CDbl(.txtTotalHT.Text), StringTable2.GetString(9062))
                    txtDiscount.Text = Format(CDbl(.txtDiscountAmount.Text), StringTable2.GetString(9062))
                    lblTaxRate.Text = StringTable2.GetString(295484) & .txtTaxRate.Text & StringTable2.GetString(10647)
                    txtDeposit.Text = Format(CDbl(.txtDeposit.Text), StringTable2.GetString(9062))
                    txtRetention.Text = Format(CDbl(.txtRetentionAmount.Text), StringTable2.GetString(9062))
                    If .cboTaxMode.SelectedIndex = ResourceReader.ReadInt32(280740) Then
                        ' The net amount is rebuilt by parsing the report boxes just formatted
                        ' above, so the format must parse back through CDbl; e.g. total 1000,
                        ' discount 100, deposit 200 and retention 50 give 650 in the matching tax
                        ' mode and 700 otherwise, where retention is not subtracted.
                        txtNetAmount.Text = Format(CDbl(txtTotalHT.Text) - CDbl(txtDiscount.Text) - CDbl(txtDeposit.Text) - CDbl(txtRetention.Text), StringTable2.GetString(9062))
                    Else
                        txtNetAmount.Text = Format(CDbl(txtTotalHT.Text) - CDbl(txtDiscount.Text) - CDbl(txtDeposit.Text), StringTable2.GetString(9062))
                    End If
                    ' The taxed total comes straight from the form and is not derived from the net
                    ' amount computed above.
                    txtTotalTTC.Text = Format(CDbl(.txtTotalTTC.Text), StringTable2.GetString(9062))
                    ' The formatted total is parsed back to a Double and turned into plain text
                    ' with CStr, so the display format applied on the line above is not passed on.
                    txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(txtTotalTTC.Text)))
                    txtFooterNote.Text = ""
                    If .chkShowRemarks.Checked Then
                        ' Every occurrence of the string-table entry is removed before trimming,
                        ' and the leading empty string turns a Nothing value into an empty string.
                        txtRemarks.Text = "" & Trim(Replace(.txtRemarks.Text, StringTable2.GetString(232), ""))
                    Else
                        txtRemarks.Text = ""
                    End If

                    ' The payment mode index decides which payment labels show, each visible only
                    ' when its stored integer is nonzero; modes 2 to 4 also copy bank and cheque
                    ' number, and any index outside 0 to 4, such as -1 with nothing selected,
                    ' leaves every label as designed.
                    Select Case .cboPaymentMode.SelectedIndex
                        Case 0
                            lblPaymentCash.Visible = ResourceReader.ReadInt32(280744) <> 0
                            lblPaymentCheque.Visible = ResourceReader.ReadInt32(280748) <> 0
                            lblPaymentTransfer.Visible = ResourceReader.ReadInt32(280752) <> 0
                            lblPaymentOther.Visible = ResourceReader.ReadInt32(280756) <> 0
                        Case 1
                            lblPaymentCash.Visible = ResourceReader.ReadInt32(280760) <> 0
                            lblPaymentCheque.Visible = ResourceReader.ReadInt32(280764) <> 0
                            lblPaymentTransfer.Visible = ResourceReader.ReadInt32(280768) <> 0
                            lblPaymentOther.Visible = ResourceReader.ReadInt32(280772) <> 0
                        Case 2
                            lblPaymentCash.Visible = ResourceReader.ReadInt32(280776) <> 0
                            lblPaymentCheque.Visible = ResourceReader.ReadInt32(280780) <> 0
                            lblPaymentTransfer.Visible = ResourceReader.ReadInt32(280784) <> 0
                            lblPaymentOther.Visible = ResourceReader.ReadInt32(280788) <> 0
                            txtBank.Text = .cboBank.Text
                            txtChequeNo.Text = .txtChequeNo.Text
                            lblBank.Visible = ResourceReader.ReadInt32(280792) <> 0
                            lblChequeNo.Visible = ResourceReader.ReadInt32(280796) <> 0
                        Case 3
                            lblPaymentCash.Visible = ResourceReader.ReadInt32(280800) <> 0
                            lblPaymentCheque.Visible = ResourceReader.ReadInt32(280804) <> 0
                            lblPaymentTransfer.Visible = ResourceReader.ReadInt32(280808) <> 0
                            lblPaymentOther.Visible = ResourceReader.ReadInt32(280812) <> 0
                            txtBank.Text = .cboBank.Text
                            txtChequeNo.Text = .txtChequeNo.Text
                            lblBank.Visible = ResourceReader.ReadInt32(280816) <> 0
                            lblChequeNo.Visible = ResourceReader.ReadInt32(280820) <> 0
                        Case 4
                            lblPaymentCash.Visible = ResourceReader.ReadInt32(280824) <> 0
                            lblPaymentCheque.Visible = ResourceReader.ReadInt32(280828) <> 0
                            lblPaymentTransfer.Visible = ResourceReader.ReadInt32(280832) <> 0
                            lblPaymentOther.Visible = ResourceReader.ReadInt32(280836) <> 0
                            txtBank.Text = .cboBank.Text
                            txtChequeNo.Text = .txtChequeNo.Text
                            lblBank.Visible = ResourceReader.ReadInt32(280840) <> 0
                            lblChequeNo.Visible = ResourceReader.ReadInt32(280844) <> 0
                    End Select

                    ' The observation is copied only when tax is applied; the other branch leaves
                    ' the report box untouched.
                    txtObservation.Text = .txtObservation.Text
                Else
                    ' Without tax, each amount box receives the same unparsed grand total text and
                    ' the amount in words is left blank, so no number conversion can fail here.
                    txtTotalHT.Text = ._grandTotalTextBox.Text
                    txtDiscount.Text = ._grandTotalTextBox.Text
                    lblTaxRate.Text = StringTable2.GetString(295484) & .txtTaxRate.Text & StringTable2.GetString(10647)
                    txtDeposit.Text = ._grandTotalTextBox.Text
                    txtRetention.Text = ._grandTotalTextBox.Text
                    txtNetAmount.Text = ._grandTotalTextBox.Text
                    txtTotalTTC.Text = ._grandTotalTextBox.Text
                    txtAmountInWords.Text = ""
                End If

                ' The logo path is the folder text joined directly to the file name with no
                ' separator added, and the File.Exists check keeps Image.FromFile from throwing
                ' when the file is missing; FromFile keeps the file open while the image is in
                ' use.
                If RecordStore.Product.ShowLogo Then
                    If System.IO.File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                        picLogo.Image = System.Drawing.Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                        picLogo.Visible = ResourceReader.ReadInt32(280848) <> 0
                    Else
                        picLogo.Visible = ResourceReader.ReadInt32(280852) <> 0
                    End If
                Else
                    picLogo.Visible = ResourceReader.ReadInt32(280856) <> 0
                End If

                ' The stamp follows the same rule as the logo, with its own flag, file name and
                ' visibility values.
                If RecordStore.Product.ShowStamp Then
                    If System.IO.File.Exists(DatabaseModule.MessageText & RecordStore.Product.StampFile) Then
                        picStamp.Image = System.Drawing.Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.StampFile)
                        picStamp.Visible = ResourceReader.ReadInt32(280860) <> 0
                    Else
                        picStamp.Visible = ResourceReader.ReadInt32(280864) <> 0
                    End If
                Else
                    picStamp.Visible = ResourceReader.ReadInt32(280868) <> 0
                End If

                ' The first date box is filled only when the product flag and the form checkbox
                ' are both on; when either is off it keeps its designer text and font.
                If RecordStore.Product.ShowDate Then
                    If frmInvoiceDetail.chkPrintDate.Checked Then
                        txtReceiptDate.Text = Format(frmInvoiceDetail.dtpReceiptDate.Value, StringTable2.GetString(22572))
                        txtReceiptDate.Font = New System.Drawing.Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(280872))
                    End If
                End If

                ' The second date box depends only on the checkbox, so it can print even when the
                ' product flag hides the first one.
                If frmInvoiceDetail.chkPrintDate.Checked Then
                    txtReceiptDate2.Text = Format(frmInvoiceDetail.dtpReceiptDate.Value, StringTable2.GetString(22572))
                    txtReceiptDate2.Font = New System.Drawing.Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(280876))
                End If
            End With

            ' The title prefix is chosen by comparing the tax mode index with a stored integer;
            ' both prefixes wrap the document number with the same suffix.
            Select Case frmInvoiceDetail.cboTaxMode.SelectedIndex
                Case ResourceReader.ReadInt32(280880)
                    lblReceiptTitle.Text = StringTable2.GetString(323279) & frmInvoiceDetail.txtDocumentNumber.Text & StringTable2.GetString(10647)
                Case Else
                    lblReceiptTitle.Text = StringTable2.GetString(295544) & frmInvoiceDetail.txtDocumentNumber.Text & StringTable2.GetString(10647)
            End Select

            ' This overwrites the blank footer set in the tax branch, so the footer text is shown
            ' whether or not tax applies.
            txtFooterNote.Text = "" & Trim(RecordStore.Product.FooterText)

            With frmInvoiceDetail
                Select Case .cboLayout.SelectedIndex
                    ' The range covers three consecutive indices starting at the stored value,
                    ' e.g. a start of 2 matches layouts 2, 3 and 4.
                    Case ResourceReader.ReadInt32(280884) To ResourceReader.ReadInt32(280884) + 2
                        lblDetail1.Visible = ResourceReader.ReadInt32(280888) <> 0
                        lblDetail2.Visible = ResourceReader.ReadInt32(280892) <> 0
                        lblDetail3.Visible = ResourceReader.ReadInt32(280896) <> 0
                        lblDetail4.Visible = ResourceReader.ReadInt32(280900) <> 0
                        lblDetail5.Visible = ResourceReader.ReadInt32(280904) <> 0
                        lblDetail6.Visible = ResourceReader.ReadInt32(280908) <> 0
                        lblDetail7.Visible = ResourceReader.ReadInt32(280912) <> 0
                        lblDetail8.Visible = ResourceReader.ReadInt32(280916) <> 0
                        lblDetail9.Visible = ResourceReader.ReadInt32(280920) <> 0
                        lblDetail10.Visible = ResourceReader.ReadInt32(280924) <> 0
                        ' Positions are read as Single values and passed through CmToInch before
                        ' being assigned to Left, moving the stamp, signature, captions, date and
                        ' city together.
                        picStamp.Left = CmToInch(ResourceReader.ReadSingle(280928))
                        lblSignature.Left = CmToInch(ResourceReader.ReadSingle(280932))
                        lblStampCaption.Left = CmToInch(ResourceReader.ReadSingle(280936))
                        lblDateCaption.Left = CmToInch(ResourceReader.ReadSingle(280940))
                        txtReceiptDate.Left = CmToInch(ResourceReader.ReadSingle(280944))
                        lblCity.Left = CmToInch(ResourceReader.ReadSingle(280948))
                    ' Other layouts only toggle the detail labels, so the signature block keeps
                    ' its designer positions.
                    Case Else
                        lblDetail1.Visible = ResourceReader.ReadInt32(280952) <> 0
                        lblDetail2.Visible = ResourceReader.ReadInt32(280956) <> 0
                        lblDetail3.Visible = ResourceReader.ReadInt32(280960) <> 0
                        lblDetail4.Visible = ResourceReader.ReadInt32(280964) <> 0
                        lblDetail5.Visible = ResourceReader.ReadInt32(280968) <> 0
                        lblDetail6.Visible = ResourceReader.ReadInt32(280972) <> 0
                        lblDetail7.Visible = ResourceReader.ReadInt32(280976) <> 0
                        lblDetail8.Visible = ResourceReader.ReadInt32(280980) <> 0
                        lblDetail9.Visible = ResourceReader.ReadInt32(280984) <> 0
                        lblDetail10.Visible = ResourceReader.ReadInt32(280988) <> 0
                End Select
            End With
        End If
    End Sub

End Class
