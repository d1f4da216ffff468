' Fills the receipt's page footer each time it is formatted, copying amounts, remarks, payment
' method, logo, stamp, header and footer text and dates from the active document's invoice detail
' form into report controls. A SlotHolder106 test on the invoice key picks the branch: one blanks
' the amount and text boxes, the other fills each section in turn, mostly gated by flags on that
' form or on Support.RecordStore.Product. The seller block after the branch runs in both cases and
' reads the form again directly. Labels whose font is replaced have their previous Font disposed
' only after the new one is assigned.
Imports System.IO

Partial Public Class arReceiptTaxA404
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image
    ''' <summary>
    ''' Both fields stay Nothing until a footer finds its file on disk; once set, later footers
    ''' reuse the image without checking whether the configured path has changed.
    ''' </summary>
    Private stampImage As Image

    ''' <summary>
    ''' Runs for every page footer, so every value is rebuilt per page from the current state of the
    ''' invoice detail form rather than from report data fields.
    ''' </summary>
    Private Sub OnPageFooterFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Dim frmInvoice, frmDetails As frmInvoiceDetail
        Dim lReceiptType As Integer
        ' bTest compares the SlotHolder106 result for the invoice key with a resource value; True
        ' takes the blanking branch, False the filling branch.
        Dim bTest As Boolean = Support.SlotHolder106.Invoke(txtInvoiceKey.Text, "", Support.ResourceReader.ReadInt32(256560) <> 0) = Support.ResourceReader.ReadInt32(256564)
        Dim bShow As Boolean
        If bTest Then
            'Empty receipt: clear all amounts
            frmInvoice = Support.ReportContext.ActiveDocument.InvoiceDetail
            ' lblVatRate, the payment labels, the pictures and the dates are not set in this
            ' branch, so they keep whatever the layout or an earlier page left in them.
            txtGrossAmount.Text = ""
            txtVatAmount.Text = ""
            txtNetAmount.Text = ""
            txtGrossAmount.Text = ""
            txtVatAmount.Text = ""
            txtWithholdingAmount.Text = ""
            txtNetAmount.Text = ""
            txtStampDutyAmount.Text = ""
            txtPayableAmount.Text = ""
            txtAmountInWords.Text = ""
            txtContact.Text = ""
            txtComments.Text = ""
            frmInvoice = Support.InvoiceDetailFormHolder.Form
        Else
            frmDetails = Support.ReportContext.ActiveDocument.InvoiceDetail
            ' chkPrintAmounts chooses between formatted numbers and the form's txtEmptyAmount
            ' placeholder for every amount box.
            bTest = Support.BoolConverter.Invoke(frmDetails.chkPrintAmounts)
            If bTest Then
                ' Each amount goes through CDbl, so an empty or non-numeric form box raises an
                ' InvalidCastException and stops the footer from formatting; all amounts share
                ' StringTable2 entry 9062 as the format.
                txtGrossAmount.Text = Format(CDbl(frmDetails.txtGrossAmount.Text), Support.StringTable2.GetString(9062))
                txtVatAmount.Text = Format(CDbl(frmDetails.txtVatAmount.Text), Support.StringTable2.GetString(9062))
                lblVatRate.Text = Support.StringTable2.GetString(295484) & frmDetails.txtVatRate.Text & Support.StringTable2.GetString(10647)
                txtWithholdingAmount.Text = Format(CDbl(frmDetails.txtWithholdingAmount.Text), Support.StringTable2.GetString(9062))
                txtStampDutyAmount.Text = Format(CDbl(frmDetails.txtStampDuty.Text), Support.StringTable2.GetString(9062))
                ' Net is recomputed from the report boxes just formatted, not read from the form;
                ' when the receipt type matches the resource value, stamp duty is also subtracted.
                ' Example: gross 100, VAT 20, withholding 5, stamp 1 gives 74 here and 75 in the
                ' other case.
                bTest = Support.ReceiptHolder.Invoke(frmDetails.cboReceiptType) = Support.ResourceReader.ReadInt32(256568)
                If bTest Then
                    txtNetAmount.Text = Format(CDbl(txtGrossAmount.Text) - CDbl(txtVatAmount.Text) - CDbl(txtWithholdingAmount.Text) - CDbl(txtStampDutyAmount.Text), Support.StringTable2.GetString(9062))
                Else
                    txtNetAmount.Text = Format(CDbl(txtGrossAmount.Text) - CDbl(txtVatAmount.Text) - CDbl(txtWithholdingAmount.Text), Support.StringTable2.GetString(9062))
                End If
                ' Payable is copied from the form, not derived, and the words line is built from
                ' the formatted payable text after it is read back through CDbl.
                txtPayableAmount.Text = Format(CDbl(frmDetails.txtPayableAmount.Text), Support.StringTable2.GetString(9062))
                txtAmountInWords.Text = Support.StringDateHelpers.ConvertCharacterSet(Support.AmountToTextConverter.Invoke(CDbl(txtPayableAmount.Text)))
            Else
                ' Placeholder branch: every amount box shows the same txtEmptyAmount text and the
                ' words line is blanked, while the VAT rate label is still built from the form.
                txtGrossAmount.Text = frmDetails.txtEmptyAmount.Text
                txtVatAmount.Text = frmDetails.txtEmptyAmount.Text
                lblVatRate.Text = Support.StringTable2.GetString(295484) & frmDetails.txtVatRate.Text & Support.StringTable2.GetString(10647)
                txtWithholdingAmount.Text = frmDetails.txtEmptyAmount.Text
                txtStampDutyAmount.Text = frmDetails.txtEmptyAmount.Text
                txtNetAmount.Text = frmDetails.txtEmptyAmount.Text
                txtPayableAmount.Text = frmDetails.txtEmptyAmount.Text
                txtAmountInWords.Text = ""
            End If

            'Comments
            bTest = Support.BoolConverter.Invoke(frmDetails.chkPrintComments)
            If bTest Then
                ' Remarks pass through SelfHolder042, then TextReplacer with StringTable2 entry
                ' 232 and an empty string; the leading "" makes a Nothing result print as an empty
                ' string.
                txtComments.Text = "" & Support.TextReplacer.Invoke(Support.SelfHolder042.Invoke(frmDetails._remarkTextBox.Text), Support.StringTable2.GetString(232), "")
            Else
                txtComments.Text = ""
            End If

            'Payment method
            Select Case Support.ReceiptHolder.Invoke(frmDetails.cboPaymentMethod)
                ' The cboPaymentMethod index picks which resource values drive the four payment
                ' labels; only indexes 2 to 4 also fill bank name, cheque number and their
                ' captions, and any index outside 0 to 4 leaves all of these as they were.
                Case 0
                    lblPaymentCash.Visible = Support.ResourceReader.ReadInt32(256572) <> 0
                    lblPaymentCheque.Visible = Support.ResourceReader.ReadInt32(256576) <> 0
                    lblPaymentBank.Visible = Support.ResourceReader.ReadInt32(256580) <> 0
                    lblPaymentCredit.Visible = Support.ResourceReader.ReadInt32(256584) <> 0
                Case 1
                    lblPaymentCash.Visible = Support.ResourceReader.ReadInt32(256588) <> 0
                    lblPaymentCheque.Visible = Support.ResourceReader.ReadInt32(256592) <> 0
                    lblPaymentBank.Visible = Support.ResourceReader.ReadInt32(256596) <> 0
                    lblPaymentCredit.Visible = Support.ResourceReader.ReadInt32(256600) <> 0
                Case 2
                    lblPaymentCash.Visible = Support.ResourceReader.ReadInt32(256604) <> 0
                    lblPaymentCheque.Visible = Support.ResourceReader.ReadInt32(256608) <> 0
                    lblPaymentBank.Visible = Support.ResourceReader.ReadInt32(256612) <> 0
                    lblPaymentCredit.Visible = Support.ResourceReader.ReadInt32(256616) <> 0
                    txtBankName.Text = Support.LateBoundTextReader.Invoke(frmDetails.cboBank)
                    txtChequeNumber.Text = frmDetails.txtChequeNumber.Text
                    lblBankCaption.Visible = Support.ResourceReader.ReadInt32(256620) <> 0
                    lblChequeCaption.Visible = Support.ResourceReader.ReadInt32(256624) <> 0
                Case 3
                    lblPaymentCash.Visible = Support.ResourceReader.ReadInt32(256628) <> 0
                    lblPaymentCheque.Visible = Support.ResourceReader.ReadInt32(256632) <> 0
                    lblPaymentBank.Visible = Support.ResourceReader.ReadInt32(256636) <> 0
                    lblPaymentCredit.Visible = Support.ResourceReader.ReadInt32(256640) <> 0
                    txtBankName.Text = Support.LateBoundTextReader.Invoke(frmDetails.cboBank)
                    txtChequeNumber.Text = frmDetails.txtChequeNumber.Text
                    lblBankCaption.Visible = Support.ResourceReader.ReadInt32(256644) <> 0
                    lblChequeCaption.Visible = Support.ResourceReader.ReadInt32(256648) <> 0
                Case 4
                    lblPaymentCash.Visible = Support.ResourceReader.ReadInt32(256652) <> 0
                    lblPaymentCheque.Visible = Support.ResourceReader.ReadInt32(256656) <> 0
                    lblPaymentBank.Visible = Support.ResourceReader.ReadInt32(256660) <> 0
                    lblPaymentCredit.Visible = Support.ResourceReader.ReadInt32(256664) <> 0
                    txtBankName.Text = Support.LateBoundTextReader.Invoke(frmDetails.cboBank)
                    txtChequeNumber.Text = frmDetails.txtChequeNumber.Text
                    lblBankCaption.Visible = Support.ResourceReader.ReadInt32(256668) <> 0
                    lblChequeCaption.Visible = Support.ResourceReader.ReadInt32(256672) <> 0
            End Select
            ' Copied for every payment method, including indexes the Select does not handle.
            txtPaymentDescription.Text = frmDetails.txtPaymentDescription.Text

            'Logo
            bTest = Support.RecordStore.Product.PrintLogo
            If bTest Then
                ' The path is Support.DatabaseModule.MessageText joined directly to LogoFile with
                ' no separator added, so any separator must already be in one of the two strings;
                ' the stamp below uses the same join.
                bShow = File.Exists(Support.DatabaseModule.MessageText & Support.RecordStore.Product.LogoFile)
                If bShow Then
                    ' Image.FromFile holds the file open while the image lives, and an unreadable
                    ' image file throws out of this event.
                    If logoImage Is Nothing Then logoImage = Image.FromFile(Support.DatabaseModule.MessageText & Support.RecordStore.Product.LogoFile)
                    picLogo.Image = logoImage
                    picLogo.Visible = Support.ResourceReader.ReadInt32(256676) <> 0
                Else
                    picLogo.Visible = Support.ResourceReader.ReadInt32(256680) <> 0
                End If
            Else
                picLogo.Visible = Support.ResourceReader.ReadInt32(256684) <> 0
            End If

            'Stamp
            bShow = Support.RecordStore.Product.PrintStamp
            If bShow Then
                bTest = File.Exists(Support.DatabaseModule.MessageText & Support.RecordStore.Product.StampFile)
                If bTest Then
                    If stampImage Is Nothing Then stampImage = Image.FromFile(Support.DatabaseModule.MessageText & Support.RecordStore.Product.StampFile)
                    picStamp.Image = stampImage
                    picStamp.Visible = Support.ResourceReader.ReadInt32(256688) <> 0
                Else
                    picStamp.Visible = Support.ResourceReader.ReadInt32(256692) <> 0
                End If
            Else
                picStamp.Visible = Support.ResourceReader.ReadInt32(256696) <> 0
            End If

            'Header text
            bShow = Support.RecordStore.Product.PrintHeaderText
            If bShow Then
                ' The header prints only when the SlotHolder106 result for the header text, turned
                ' into 1 or 0 by If, equals the third resource value; otherwise the label keeps
                ' its earlier text and font.
                bTest = If(Support.SlotHolder106.Invoke(Support.SelfHolder042.Invoke(Support.RecordStore.Product.HeaderText), "", Support.ResourceReader.ReadInt32(256700) <> 0) = Support.ResourceReader.ReadInt32(256704), 1, 0) = Support.ResourceReader.ReadInt32(256708)
                If bTest Then
                    lblHeaderText.Text = Support.StringTable2.GetString(303845) & Support.RecordStore.Product.HeaderText & Support.StringTable2.GetString(24774)
                    ' The old font is captured, the new one assigned, then the old one disposed,
                    ' so the label never holds a disposed font while a new Font is created on
                    ' every page.
                    Dim oldHeaderTextFont As Font = lblHeaderText.Font
                    lblHeaderText.Font = New Font(Support.StringTable2.GetString(295511), Support.ResourceReader.ReadSingle(256712))
                    If oldHeaderTextFont IsNot Nothing Then oldHeaderTextFont.Dispose()
                End If
            End If

            'Footer text
            bShow = Support.RecordStore.Product.PrintFooterText
            If bShow Then
                ' Unlike the header, no content test is made: the text prints whenever
                ' PrintFooterText is set, even if FooterText is empty, between the same
                ' StringTable2 prefix and suffix entries.
                lblFooterText.Text = Support.StringTable2.GetString(303845) & Support.RecordStore.Product.FooterText & Support.StringTable2.GetString(24774)
                Dim oldFooterTextFont As Font = lblFooterText.Font
                lblFooterText.Font = New Font(Support.StringTable2.GetString(295511), Support.ResourceReader.ReadSingle(256716))
                If oldFooterTextFont IsNot Nothing Then oldFooterTextFont.Dispose()
            End If

            'Dates
            bShow = Support.RecordStore.Product.PrintTopDate
            If bShow Then
                ' The top date needs both the product's PrintTopDate and the form's chkPrintDate;
                ' the bottom date below needs only chkPrintDate.
                bTest = Support.BoolConverter.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.chkPrintDate)
                If bTest Then
                    ' InstanceHolder115 reads dtpDate and StringTable2 entry 22572 formats it; the
                    ' bottom date uses the same source and format with its own font size.
                    lblDateTop.Text = Format(Support.InstanceHolder115.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.dtpDate), Support.StringTable2.GetString(22572))
                    Dim oldDateTopFont As Font = lblDateTop.Font
                    lblDateTop.Font = New Font(Support.StringTable2.GetString(295511), Support.ResourceReader.ReadSingle(256720))
                    If oldDateTopFont IsNot Nothing Then oldDateTopFont.Dispose()
                End If
            End If
            bShow = Support.BoolConverter.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.chkPrintDate)
            If bShow Then
                lblDateBottom.Text = Format(Support.InstanceHolder115.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.dtpDate), Support.StringTable2.GetString(22572))
                Dim oldDateBottomFont As Font = lblDateBottom.Font
                lblDateBottom.Font = New Font(Support.StringTable2.GetString(295511), Support.ResourceReader.ReadSingle(256724))
                If oldDateBottomFont IsNot Nothing Then oldDateBottomFont.Dispose()
            End If
            frmDetails = Support.InvoiceDetailFormHolder.Form
        End If

        'Seller
        lblCompanyName.Text = "" & Support.RecordStore.Product.CompanyName
        ' The receipt type is read straight from the form again because this block runs on both
        ' branches; its match with the resource value picks one of two prefixes for the top
        ' receipt number.
        lReceiptType = Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.cboReceiptType)
        bShow = lReceiptType = Support.ResourceReader.ReadInt32(256728)
        If bShow Then
            lblReceiptNumberTop.Text = Support.StringTable2.GetString(323279) & Support.ReportContext.ActiveDocument.InvoiceDetail.txtReceiptNumber.Text & Support.StringTable2.GetString(10647)
        Else
            lblReceiptNumberTop.Text = Support.StringTable2.GetString(295544) & Support.ReportContext.ActiveDocument.InvoiceDetail.txtReceiptNumber.Text & Support.StringTable2.GetString(10647)
        End If
        ' This refills txtContact after the blanking branch cleared it, so the contact line prints
        ' on every footer.
        txtContact.Text = "" & Support.SelfHolder042.Invoke(Support.RecordStore.Product.ContactLine)
        ' When the alternate contact test passes the alternate line is printed; otherwise the main
        ' contact line is repeated, so txtAlternateContact is written on every footer.
        bShow = If(Support.SlotHolder106.Invoke(Support.RecordStore.Product.AlternateContactLine, "", Support.ResourceReader.ReadInt32(256732) <> 0) = Support.ResourceReader.ReadInt32(256736), 1, 0) = Support.ResourceReader.ReadInt32(256740)
        If bShow Then
            txtAlternateContact.Text = "" & Support.SelfHolder042.Invoke(Support.RecordStore.Product.AlternateContactLine)
        Else
            txtAlternateContact.Text = "" & Support.SelfHolder042.Invoke(Support.RecordStore.Product.ContactLine)
        End If
        ' The bottom receipt number always uses StringTable2 entry 326240 as its prefix, whatever
        ' the receipt type.
        lblReceiptNumberBottom.Text = Support.StringTable2.GetString(326240) & Support.ReportContext.ActiveDocument.InvoiceDetail.txtReceiptNumber.Text & Support.StringTable2.GetString(10647)
    End Sub

End Class
