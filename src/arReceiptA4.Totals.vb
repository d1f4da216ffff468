' Fills the receipt report's page footer each time it is formatted by copying amounts, VAT,
' discount, advance, balance, net amount and narration from the active invoice-detail form into
' the report's controls. Amounts print either as formatted numbers or, when money printing is off,
' as a single masked value. Payment-mode check boxes, cheque fields, the logo and the print-date
' labels are set from the same form. Company name, receipt title and footer note are set last, on
' every call, even when the receipt id is empty. The logoImage field persists across pages, so the
' logo file is loaded at most once per report instance.
Imports System.IO
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image

    ''' <summary>
    ''' Runs for each PageFooter1 render and reads live values from
    ''' ReportContext.ActiveDocument.InvoiceDetail and frmInvoiceDetail, so those forms must still
    ''' hold the receipt's data while the report is generated.
    ''' </summary>
    Private Sub OnPageFooterFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' An empty receipt id blanks every amount and the narration, but payment-mode, cheque,
        ' logo and date controls keep their earlier values; the company name, title and footer
        ' code after End If still runs.
        If Me.txtReceiptId.Text = "" Then
            With ReportContext.ActiveDocument.InvoiceDetail
                Me.txtTotalAmount.Text = ""
                Me.txtVatAmount.Text = ""
                Me.txtBalance.Text = ""
                Me.txtTotalAmount.Text = ""
                Me.txtVatAmount.Text = ""
                Me.txtDiscount.Text = ""
                Me.txtBalance.Text = ""
                Me.txtAdvance.Text = ""
                Me.txtNetAmount.Text = ""
                Me.txtAmountInWords.Text = ""
                Me.txtFooterNote.Text = ""
                Me.txtNarration.Text = ""
            End With
        Else
            With ReportContext.ActiveDocument.InvoiceDetail
                ' CDbl throws on empty or non-numeric text, so total, VAT and net boxes on the
                ' form must hold numbers; discount and advance go through Val, which gives 0 for
                ' empty or non-numeric text.
                If ._chkPrintMoney.Checked Then
                    ' VAT type 0 takes the total from txtTotalAmount and the advance from
                    ' txtAdvance; types 1 to 4 take the displayed total from _grandTotalTextBox
                    ' and the advance from _signMoneyTextBox; any other index leaves the amount
                    ' boxes unchanged.
                    Select Case .cmbVatType.SelectedIndex
                        Case 0
                            Me.txtTotalAmount.Text = Format(CDbl(.txtTotalAmount.Text), StringTable2.GetString(9062))
                            Me.txtVatAmount.Text = Format(CDbl(.txtVatAmount.Text), StringTable2.GetString(9062))
                            Me.txtVatAmount.Text = Format(CDbl(.txtVatAmount.Text), StringTable2.GetString(9062))
                            Me.lblVatPercent.Text = StringTable2.GetString(295484) & .txtVatPercent.Text & StringTable2.GetString(10647)
                            Me.txtDiscount.Text = Format(Val(.txtDiscount.Text), StringTable2.GetString(9062))
                            Me.txtAdvance.Text = Format(Val(.txtAdvance.Text), StringTable2.GetString(9062))
                            ' Balance subtracts the already formatted VAT, discount and advance
                            ' read back from this report's boxes, so the format string must give
                            ' text that CDbl can parse. Example: total 1000, VAT 50, discount 20,
                            ' advance 100 gives 830 when the receipt type matches, otherwise 930.
                            If .cmbReceiptType.SelectedIndex = ResourceReader.ReadInt32(181812) Then
                                Me.txtBalance.Text = Format(CDbl(.txtTotalAmount.Text) - CDbl(Me.txtVatAmount.Text) - CDbl(Me.txtDiscount.Text) - CDbl(Me.txtAdvance.Text), StringTable2.GetString(9062))
                            Else
                                Me.txtBalance.Text = Format(CDbl(.txtTotalAmount.Text) - CDbl(Me.txtVatAmount.Text) - CDbl(Me.txtDiscount.Text), StringTable2.GetString(9062))
                            End If
                            Me.txtNetAmount.Text = Format(CDbl(.txtNetAmount.Text), StringTable2.GetString(9062))
                            Me.txtTotalAmount.Text = Format(CDbl(.txtTotalAmount.Text), StringTable2.GetString(9062))
                        Case 1, 2, 3, 4
                            Me.txtTotalAmount.Text = Format(CDbl(._grandTotalTextBox.Text), StringTable2.GetString(9062))
                            Me.txtVatAmount.Text = Format(CDbl(.txtVatAmount.Text), StringTable2.GetString(9062))
                            Me.txtBalance.Text = Format(CDbl(Me.txtTotalAmount.Text) - CDbl(Me.txtVatAmount.Text), StringTable2.GetString(9062))
                            Me.lblVatPercent.Text = StringTable2.GetString(295484) & .txtVatPercent.Text & StringTable2.GetString(10647)
                            Me.txtVatAmount.Text = Format(CDbl(.txtVatAmount.Text), StringTable2.GetString(9062))
                            Me.txtDiscount.Text = Format(Val(.txtDiscount.Text), StringTable2.GetString(9062))
                            Me.txtBalance.Text = Format(CDbl(.txtTotalAmount.Text) - CDbl(Me.txtVatAmount.Text) - CDbl(Me.txtDiscount.Text), StringTable2.GetString(9062))
                            Me.txtAdvance.Text = Format(Val(._signMoneyTextBox.Text), StringTable2.GetString(9062))
                            ' This assignment decides the printed balance for types 1 to 4; it
                            ' starts from the form's txtTotalAmount, not the grand total shown
                            ' above, and subtracts the advance only for the matching receipt type.
                            If .cmbReceiptType.SelectedIndex = ResourceReader.ReadInt32(181816) Then
                                Me.txtBalance.Text = Format(CDbl(.txtTotalAmount.Text) - CDbl(Me.txtVatAmount.Text) - CDbl(Me.txtDiscount.Text) - CDbl(Me.txtAdvance.Text), StringTable2.GetString(9062))
                            Else
                                Me.txtBalance.Text = Format(CDbl(.txtTotalAmount.Text) - CDbl(Me.txtVatAmount.Text) - CDbl(Me.txtDiscount.Text), StringTable2.GetString(9062))
                            End If
                            Me.txtNetAmount.Text = Format(CDbl(.txtNetAmount.Text), StringTable2.GetString(9062))
                    End Select
                    ' The words are built from the formatted net amount parsed back to Double and
                    ' then to String, so any grouping or currency text from the format is dropped
                    ' before StringDateHelpers.ConvertCharacterSet.
                    Me.txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(Me.txtNetAmount.Text)))
                Else
                    ' With money printing off, every amount box shows the same txtHiddenAmount
                    ' text and no words are printed, though the VAT percent label is still filled.
                    Me.txtTotalAmount.Text = .txtHiddenAmount.Text
                    Me.txtVatAmount.Text = .txtHiddenAmount.Text
                    Me.lblVatPercent.Text = StringTable2.GetString(295484) & .txtVatPercent.Text & StringTable2.GetString(10647)
                    Me.txtDiscount.Text = .txtHiddenAmount.Text
                    Me.txtAdvance.Text = .txtHiddenAmount.Text
                    Me.txtBalance.Text = .txtHiddenAmount.Text
                    Me.txtNetAmount.Text = .txtHiddenAmount.Text
                    Me.txtAmountInWords.Text = ""
                End If
                ' Cleared here but always overwritten by the footer-text logic at the end of the
                ' method.
                Me.txtFooterNote.Text = ""
                If .chkNarration.Checked Then
                    ' Narration prints only when chkNarration is checked, with every occurrence of
                    ' one StringTable2 string removed and the result trimmed.
                    Me.txtNarration.Text = "" & Trim(Replace(.txtNarration.Text, StringTable2.GetString(232), ""))
                Else
                    Me.txtNarration.Text = ""
                End If
                ' Each check box and label visibility becomes True when its ResourceReader value
                ' is non-zero; modes 2 to 4 also copy the cheque date and number, and an index
                ' outside 0 to 4 changes none of these controls.
                Select Case .cmbPayMode.SelectedIndex
                    Case 0
                        Me.chkCash.Checked = ResourceReader.ReadInt32(181820) <> 0
                        Me.chkCredit.Checked = ResourceReader.ReadInt32(181824) <> 0
                        Me.chkCheque.Checked = ResourceReader.ReadInt32(181828) <> 0
                        Me.chkBank.Checked = ResourceReader.ReadInt32(181832) <> 0
                    Case 1
                        Me.chkCash.Checked = ResourceReader.ReadInt32(181836) <> 0
                        Me.chkCredit.Checked = ResourceReader.ReadInt32(181840) <> 0
                        Me.chkCheque.Checked = ResourceReader.ReadInt32(181844) <> 0
                        Me.chkBank.Checked = ResourceReader.ReadInt32(181848) <> 0
                    Case 2
                        Me.chkCash.Checked = ResourceReader.ReadInt32(181852) <> 0
                        Me.chkCredit.Checked = ResourceReader.ReadInt32(181856) <> 0
                        Me.chkCheque.Checked = ResourceReader.ReadInt32(181860) <> 0
                        Me.chkBank.Checked = ResourceReader.ReadInt32(181864) <> 0
                        Me.txtChequeDate.Text = ._datePaidPicker.Text
                        Me.txtChequeNo.Text = .txtChequeNo.Text
                        Me.lblChequeDate.Visible = ResourceReader.ReadInt32(181868) <> 0
                        Me.lblChequeNo.Visible = ResourceReader.ReadInt32(181872) <> 0
                    Case 3
                        Me.chkCash.Checked = ResourceReader.ReadInt32(181876) <> 0
                        Me.chkCredit.Checked = ResourceReader.ReadInt32(181880) <> 0
                        Me.chkCheque.Checked = ResourceReader.ReadInt32(181884) <> 0
                        Me.chkBank.Checked = ResourceReader.ReadInt32(181888) <> 0
                        Me.txtChequeDate.Text = ._datePaidPicker.Text
                        Me.txtChequeNo.Text = .txtChequeNo.Text
                        Me.lblChequeDate.Visible = ResourceReader.ReadInt32(181892) <> 0
                        Me.lblChequeNo.Visible = ResourceReader.ReadInt32(181896) <> 0
                    Case 4
                        Me.chkCash.Checked = ResourceReader.ReadInt32(181900) <> 0
                        Me.chkCredit.Checked = ResourceReader.ReadInt32(181904) <> 0
                        Me.chkCheque.Checked = ResourceReader.ReadInt32(181908) <> 0
                        Me.chkBank.Checked = ResourceReader.ReadInt32(181912) <> 0
                        Me.txtChequeDate.Text = ._datePaidPicker.Text
                        Me.txtChequeNo.Text = .txtChequeNo.Text
                        Me.lblChequeDate.Visible = ResourceReader.ReadInt32(181916) <> 0
                        Me.lblChequeNo.Visible = ResourceReader.ReadInt32(181920) <> 0
                End Select
                Me.txtPayableAccount.Text = .txtPayableAccount.Text
                ' The logo is shown only when ShowLogo is set and the file exists at
                ' DatabaseModule.MessageText joined directly to LogoFile, so the prefix must end
                ' with its own separator.
                If RecordStore.Product.ShowLogo Then
                    If File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                        If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                        Me.picLogo.Image = logoImage
                        Me.picLogo.Visible = ResourceReader.ReadInt32(181924) <> 0
                    Else
                        Me.picLogo.Visible = ResourceReader.ReadInt32(181928) <> 0
                    End If
                Else
                    Me.picLogo.Visible = ResourceReader.ReadInt32(181932) <> 0
                End If
                If RecordStore.Defaults.ShowPrintDate Then
                    If ReportContext.ActiveDocument.InvoiceDetail._dateInvoiceCheckBox.Checked Then
                        Me.lblPrintDate.Text = Format(frmInvoiceDetail.dtpPrintDate.Value, StringTable2.GetString(22572))
                        ' A new Font is created on every page, so the replaced one is disposed
                        ' once the label no longer holds it, keeping font handles from building up
                        ' over a long report.
                        Dim oldPrintDateFont As Font = Me.lblPrintDate.Font
                        Me.lblPrintDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(181936))
                        If oldPrintDateFont IsNot Nothing Then oldPrintDateFont.Dispose()
                    End If
                End If
                ' This second date label depends only on the date check box, not on ShowPrintDate.
                If ReportContext.ActiveDocument.InvoiceDetail._dateInvoiceCheckBox.Checked Then
                    Me.lblPrintDate2.Text = Format(frmInvoiceDetail.dtpPrintDate.Value, StringTable2.GetString(22572))
                    Dim oldPrintDate2Font As Font = Me.lblPrintDate2.Font
                    Me.lblPrintDate2.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(181940))
                    If oldPrintDate2Font IsNot Nothing Then oldPrintDate2Font.Dispose()
                End If
            End With
        End If
        ' An empty company name falls back to a fixed StringTable2 text.
        If (RecordStore.Defaults.CompanyName = "") = False Then
            Me.lblCompanyName.Text = "" & RecordStore.Defaults.CompanyName
        Else
            Me.lblCompanyName.Text = StringTable2.GetString(303848)
        End If
        ' Title reads frmInvoiceDetail directly rather than ReportContext, choosing one of two
        ' prefixes by receipt type and wrapping the receipt number with the same closing text used
        ' for the VAT percent.
        If frmInvoiceDetail.cmbReceiptType.SelectedIndex = ResourceReader.ReadInt32(181956) Then
            Me.lblReceiptTitle.Text = StringTable2.GetString(323279) & frmInvoiceDetail.txtReceiptNo.Text & StringTable2.GetString(10647)
        Else
            Me.lblReceiptTitle.Text = StringTable2.GetString(295544) & frmInvoiceDetail.txtReceiptNo.Text & StringTable2.GetString(10647)
        End If
        ' Uses the configured footer text when non-empty, otherwise DefaultFooterText, both
        ' trimmed; this replaces the earlier clear of txtFooterNote.
        If (RecordStore.Defaults.FooterText = "") = False Then
            Me.txtFooterNote.Text = "" & Trim(RecordStore.Defaults.FooterText)
        Else
            Me.txtFooterNote.Text = "" & Trim(RecordStore.Defaults.DefaultFooterText)
        End If
    End Sub

End Class
