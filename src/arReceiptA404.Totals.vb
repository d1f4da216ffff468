' Fills a receipt's page footer each time it is formatted, taking values from the active
' document's invoice detail screen and from stored defaults. If the invoice number box is empty,
' the amount, note and email boxes are blanked. Otherwise amounts are copied and formatted, a
' payment total is worked out, labels are shown or hidden by form type, and the logo, signature,
' headers and dates are set. Both paths then set the received-from text, receipt titles and notes.
' The two image fields are kept across pages, so each image file is loaded at most once per report
' instance.
Imports System.IO
Imports DataDynamics.ActiveReports
Imports Support

Partial Public Class arReceiptA404
    Inherits ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image
    Private signatureImage As Image

    ''' <summary>
    ''' Runs for every page footer. The trailing lines after the If read
    ''' ReportContext.ActiveDocument.InvoiceDetail in both branches, so that screen must be
    ''' available whenever a footer is formatted.
    ''' </summary>
    Private Sub FillReceiptFields(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        Dim FrmI As frmInvoiceDetail
        Dim FI As frmInvoiceDetail
        Dim i As Integer
        ' With no invoice number, only the amount, note and email boxes are cleared. The customer
        ' name, copy labels, images and headers keep whatever text and visibility they already
        ' had. The note cleared here is refilled from FooterNote after the If.
        If Me.txtINV_NUMBER.Text = "" Then
            FrmI = ReportContext.ActiveDocument.InvoiceDetail
            Me.txtINV_TOTAL.Text = ""
            Me.txtAR_PAYMENT.Text = ""
            Me.txtPaymentTotal_SUM.Text = ""
            Me.txtINV_TOTAL.Text = ""
            Me.txtAR_PAYMENT.Text = ""
            Me.txtINV_DISCOUNT.Text = ""
            Me.txtPaymentTotal_SUM.Text = ""
            Me.txtINV_CREDIT.Text = ""
            Me.txtCurrentDue.Text = ""
            Me.txtAmountInWords.Text = ""
            Me.txtNOTE.Text = ""
            Me.txtREP_EMAIL.Text = ""
            FrmI = Nothing
        Else
            FI = ReportContext.ActiveDocument.InvoiceDetail
            ' CDbl throws on an empty or non-numeric invoice total, unlike Val. The payment total
            ' below re-reads the formatted footer boxes with CDbl, so the format pattern must
            ' produce text that CDbl can parse back.
            If FI.chkShowAmounts.Checked Then
                ' Val reads an amount box left empty on the detail screen as zero.
                Me.txtINV_TOTAL.Text = Format(CDbl(FI.txtINV_TOTAL.Text), StringTable2.GetString(9062))
                Me.txtAR_PAYMENT.Text = Format(Val(FI.txtAmountPaid.Text), StringTable2.GetString(9062))
                Me.txtCUS_NAME.Text = StringTable2.GetString(295484) & FI.txtCustomer.Text & StringTable2.GetString(10647)
                Me.txtINV_DISCOUNT.Text = Format(Val(FI.txtINV_DISCOUNT.Text), StringTable2.GetString(9062))
                Me.txtINV_CREDIT.Text = Format(Val(FI.txtCredit.Text), StringTable2.GetString(9062))
                ' The payment total is total minus paid minus discount, and credit is also
                ' subtracted when the payment type index matches the stored value. Example: total
                ' 100, paid 30, discount 5, credit 10 gives 55 with credit and 65 without. The
                ' operands come from formatted text, so any rounding in that format carries into
                ' the result.
                If FI.cboPaymentType.SelectedIndex = ResourceReader.ReadInt32(197940) Then
                    Me.txtPaymentTotal_SUM.Text = Format(CDbl(FI.txtINV_TOTAL.Text) - CDbl(Me.txtAR_PAYMENT.Text) - CDbl(Me.txtINV_DISCOUNT.Text) - CDbl(Me.txtINV_CREDIT.Text), StringTable2.GetString(9062))
                Else
                    Me.txtPaymentTotal_SUM.Text = Format(CDbl(FI.txtINV_TOTAL.Text) - CDbl(Me.txtAR_PAYMENT.Text) - CDbl(Me.txtINV_DISCOUNT.Text), StringTable2.GetString(9062))
                End If
                Me.txtCurrentDue.Text = Format(Val(FI.txtCurrentDue.Text), StringTable2.GetString(9062))
                ' The words come from the current due as re-parsed from its formatted footer text,
                ' not from the detail screen's raw value.
                Me.txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(AmountInWords(CDbl(Me.txtCurrentDue.Text)))
            Else
                ' With amounts hidden, every amount box shows the detail screen's blank-amount
                ' text and the amount in words stays empty.
                Me.txtINV_TOTAL.Text = FI.txtBlankAmount.Text
                Me.txtAR_PAYMENT.Text = FI.txtBlankAmount.Text
                Me.txtCUS_NAME.Text = StringTable2.GetString(295484) & FI.txtCustomer.Text & StringTable2.GetString(10647)
                Me.txtINV_DISCOUNT.Text = FI.txtBlankAmount.Text
                Me.txtINV_CREDIT.Text = FI.txtBlankAmount.Text
                Me.txtPaymentTotal_SUM.Text = FI.txtBlankAmount.Text
                Me.txtCurrentDue.Text = FI.txtBlankAmount.Text
                Me.txtAmountInWords.Text = ""
            End If

            If FI.chkShowEmail.Checked Then
                ' Concatenating with "" turns a Nothing value into an empty string. The stored
                ' string is removed from the trimmed email.
                Me.txtREP_EMAIL.Text = "" & Trim(FI.txtREP_EMAIL.Text).Replace(StringTable2.GetString(232), "")
            Else
                Me.txtREP_EMAIL.Text = ""
            End If

            '---Set Top Label
            Select Case FI.cboFormType.SelectedIndex
                ' Form type indexes 0 to 4 each set the four copy labels' visibility from their
                ' own stored values. Types 2 to 4 also copy the paid date and reference number and
                ' set their labels. Any other index leaves all of these unchanged.
                Case 0
                    Me.txtReceiptCopyFor1.Visible = ResourceReader.ReadInt32(197944) <> 0
                    Me.txtReceiptCopyFor2.Visible = ResourceReader.ReadInt32(197948) <> 0
                    Me.txtReceiptCopyFor3.Visible = ResourceReader.ReadInt32(197952) <> 0
                    Me.txtReceiptCopyFor4.Visible = ResourceReader.ReadInt32(197956) <> 0
                Case 1
                    Me.txtReceiptCopyFor1.Visible = ResourceReader.ReadInt32(197960) <> 0
                    Me.txtReceiptCopyFor2.Visible = ResourceReader.ReadInt32(197964) <> 0
                    Me.txtReceiptCopyFor3.Visible = ResourceReader.ReadInt32(197968) <> 0
                    Me.txtReceiptCopyFor4.Visible = ResourceReader.ReadInt32(197972) <> 0
                Case 2
                    Me.txtReceiptCopyFor1.Visible = ResourceReader.ReadInt32(197976) <> 0
                    Me.txtReceiptCopyFor2.Visible = ResourceReader.ReadInt32(197980) <> 0
                    Me.txtReceiptCopyFor3.Visible = ResourceReader.ReadInt32(197984) <> 0
                    Me.txtReceiptCopyFor4.Visible = ResourceReader.ReadInt32(197988) <> 0
                    ' Types 0 and 1 never write the paid date or reference boxes, so those boxes
                    ' keep their previous text.
                    Me.txtINV_PaidDate.Text = FI.dtpPaidDate.Text
                    Me.txtINV_REF_NUM.Text = FI.txtINV_REF_NUM.Text
                    Me.lblPaidDate.Visible = ResourceReader.ReadInt32(197992) <> 0
                    Me.lblRefNum.Visible = ResourceReader.ReadInt32(197996) <> 0
                Case 3
                    Me.txtReceiptCopyFor1.Visible = ResourceReader.ReadInt32(198000) <> 0
                    Me.txtReceiptCopyFor2.Visible = ResourceReader.ReadInt32(198004) <> 0
                    Me.txtReceiptCopyFor3.Visible = ResourceReader.ReadInt32(198008) <> 0
                    Me.txtReceiptCopyFor4.Visible = ResourceReader.ReadInt32(198012) <> 0
                    Me.txtINV_PaidDate.Text = FI.dtpPaidDate.Text
                    Me.txtINV_REF_NUM.Text = FI.txtINV_REF_NUM.Text
                    Me.lblPaidDate.Visible = ResourceReader.ReadInt32(198016) <> 0
                    Me.lblRefNum.Visible = ResourceReader.ReadInt32(198020) <> 0
                Case 4
                    Me.txtReceiptCopyFor1.Visible = ResourceReader.ReadInt32(198024) <> 0
                    Me.txtReceiptCopyFor2.Visible = ResourceReader.ReadInt32(198028) <> 0
                    Me.txtReceiptCopyFor3.Visible = ResourceReader.ReadInt32(198032) <> 0
                    Me.txtReceiptCopyFor4.Visible = ResourceReader.ReadInt32(198036) <> 0
                    Me.txtINV_PaidDate.Text = FI.dtpPaidDate.Text
                    Me.txtINV_REF_NUM.Text = FI.txtINV_REF_NUM.Text
                    Me.lblPaidDate.Visible = ResourceReader.ReadInt32(198040) <> 0
                    Me.lblRefNum.Visible = ResourceReader.ReadInt32(198044) <> 0
            End Select

            Me.txtSVC_DETAIL_DESC_ARD.Text = FI.txtSVC_DETAIL_DESC_ARD.Text

            ' The path is MessageText joined directly to the logo file name, with no separator
            ' added. The image is loaded the first time it is needed and reused on later pages,
            ' even if the file changes. A missing file or an unset flag sets the visibility from a
            ' different stored value instead.
            If RecordStore.Product.ShowLogo Then
                If File.Exists(DatabaseModule.MessageText & RecordStore.Defaults.LogoFile) Then
                    If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Defaults.LogoFile)
                    Me.picLogo.Image = logoImage
                    Me.picLogo.Visible = ResourceReader.ReadInt32(198048) <> 0
                Else
                    Me.picLogo.Visible = ResourceReader.ReadInt32(198052) <> 0
                End If
            Else
                Me.picLogo.Visible = ResourceReader.ReadInt32(198056) <> 0
            End If

            ' Follows the same rules as the logo: the file is checked each time, the image is
            ' cached on first use, and each of the three outcomes takes its visibility from its
            ' own stored value.
            If RecordStore.Product.ShowSignature Then
                If File.Exists(DatabaseModule.MessageText & RecordStore.Defaults.SignatureFile) Then
                    If signatureImage Is Nothing Then signatureImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Defaults.SignatureFile)
                    Me.picSignature.Image = signatureImage
                    Me.picSignature.Visible = ResourceReader.ReadInt32(198060) <> 0
                Else
                    Me.picSignature.Visible = ResourceReader.ReadInt32(198064) <> 0
                End If
            Else
                Me.picSignature.Visible = ResourceReader.ReadInt32(198068) <> 0
            End If

            ' Header 1 is written only when its trimmed text is non-blank. Header 2 below is
            ' written whenever its flag is on, even if blank. Each footer creates a new Font, so
            ' the replaced one is held and disposed after the swap.
            If RecordStore.Defaults.ShowHeader1 Then
                If Trim(RecordStore.Defaults.Header1) <> "" Then
                    Me.lblHeader1.Text = StringTable2.GetString(303845) & RecordStore.Defaults.Header1 & StringTable2.GetString(24774)
                    Dim oldHeader1Font As Font = Me.lblHeader1.Font
                    Me.lblHeader1.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(198084))
                    If oldHeader1Font IsNot Nothing Then oldHeader1Font.Dispose()
                End If
            End If

            If RecordStore.Defaults.ShowHeader2 Then
                Me.lblHeader2.Text = StringTable2.GetString(303845) & RecordStore.Defaults.Header2 & StringTable2.GetString(24774)
                Dim oldHeader2Font As Font = Me.lblHeader2.Font
                Me.lblHeader2.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(198088))
                If oldHeader2Font IsNot Nothing Then oldHeader2Font.Dispose()
            End If

            ' The first date box needs both the default flag and the detail screen's checkbox. The
            ' second date box below needs only the checkbox.
            If RecordStore.Defaults.ShowDate Then
                If ReportContext.ActiveDocument.InvoiceDetail.chkShowDate.Checked Then
                    Me.txtDateNow.Text = Format(ReportContext.ActiveDocument.InvoiceDetail.dtpDate.Value, StringTable2.GetString(22572))
                    Dim oldDateNowFont As Font = Me.txtDateNow.Font
                    Me.txtDateNow.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(198092))
                    If oldDateNowFont IsNot Nothing Then oldDateNowFont.Dispose()
                End If
            End If

            If ReportContext.ActiveDocument.InvoiceDetail.chkShowDate.Checked Then
                Me.TxtDateData.Text = Format(ReportContext.ActiveDocument.InvoiceDetail.dtpDate.Value, StringTable2.GetString(22572))
                Dim oldDateDataFont As Font = Me.TxtDateData.Font
                Me.TxtDateData.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(198096))
                If oldDateDataFont IsNot Nothing Then oldDateDataFont.Dispose()
            End If
            FI = Nothing
        End If

        ' Runs in both branches, including when there is no invoice number.
        Me.txtTO.Text = "" & RecordStore.Defaults.ReceivedFrom
        ' The payment type index picks which stored prefix opens the receipt title. The receipt
        ' number and a fixed suffix follow in either case.
        i = ReportContext.ActiveDocument.InvoiceDetail.cboPaymentType.SelectedIndex
        If i = ResourceReader.ReadInt32(198100) Then
            Me.txtReceiptTitle.Text = StringTable2.GetString(323279) & ReportContext.ActiveDocument.InvoiceDetail.txtReceiptNumber.Text & StringTable2.GetString(10647)
        Else
            Me.txtReceiptTitle.Text = StringTable2.GetString(295544) & ReportContext.ActiveDocument.InvoiceDetail.txtReceiptNumber.Text & StringTable2.GetString(10647)
        End If
        Me.txtNOTE.Text = "" & Trim(RecordStore.Defaults.FooterNote)
        ' When the second footer note is empty, the bottom note repeats the first one, so both
        ' boxes can show the same text.
        If RecordStore.Defaults.FooterNote2 <> "" Then
            Me.txtBottomNote.Text = "" & Trim(RecordStore.Defaults.FooterNote2)
        Else
            Me.txtBottomNote.Text = "" & Trim(RecordStore.Defaults.FooterNote)
        End If
        ' The second title always uses the same prefix, whatever the payment type.
        Me.txtReceiptTitle2.Text = StringTable2.GetString(326240) & ReportContext.ActiveDocument.InvoiceDetail.txtReceiptNumber.Text & StringTable2.GetString(10647)
    End Sub

End Class
