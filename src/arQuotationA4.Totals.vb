' Fills the quotation report's page footer from the active quotation detail form each time the
' footer is formatted. Amounts are parsed with CDbl, formatted with one shared format string, and
' the net amount is then recomputed from the report's own formatted text boxes. The logo, footer
' note and validity date also depend on RecordStore.Product settings. The logo image is kept in a
' field after it is first loaded, and each label font that gets replaced is disposed only after
' the new font is assigned.
Imports Support

Partial Public Class arQuotationA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image

    ''' <summary>
    ''' Runs on every footer Format, so each page re-reads the form as it stands at render time. Any
    ''' amount text that CDbl cannot parse throws and stops the formatting.
    ''' </summary>
    Private Sub PopulateQuotationFields(sender As Object, e As System.EventArgs) Handles ReportPageFooter.Format
        Dim fQuotationDetail As frmQuotationDetail = ReportContext.ActiveDocument.QuotationDetail
        Me.txtTotalAmount.Text = Format(CDbl(fQuotationDetail.txtTotalAmount.Text), StringTable2.GetString(9062))
        Me.txtDiscountAmount.Text = Format(CDbl(fQuotationDetail.txtDiscount.Text), StringTable2.GetString(9062))
        Me.txtNetAmount.Text = Format(CDbl(Me.txtTotalAmount.Text) - CDbl(Me.txtDiscountAmount.Text), StringTable2.GetString(9062))
        Me.lblReference.Text = StringTable2.GetString(295484) & fQuotationDetail.txtReference.Text & StringTable2.GetString(10647)
        Me.txtDiscountAmount.Text = Format(CDbl(fQuotationDetail.txtDiscount.Text), StringTable2.GetString(9062))
        Me.txtAdvance.Text = Format(CDbl(fQuotationDetail.txtAdvance.Text), StringTable2.GetString(9062))
        ' With total 1000, discount 50 and advance 200, the net is 750.
        Me.txtNetAmount.Text = Format(CDbl(Me.txtTotalAmount.Text) - CDbl(Me.txtDiscountAmount.Text) - CDbl(Me.txtAdvance.Text), StringTable2.GetString(9062))
        Me.txtDeduction.Text = Format(CDbl(fQuotationDetail.txtDeductionAmount.Text), StringTable2.GetString(9062))

        ' Only this quotation type also subtracts the deduction. For example, 1000 − 50 − 200 −
        ' 100 gives 650.
        If fQuotationDetail.cboQuotationType.SelectedIndex = ResourceReader.ReadInt32(168444) Then
            ' Total, discount, advance and deduction are read back from their already formatted
            ' text, so they carry that format's rounding.
            Me.txtNetAmount.Text = Format(CDbl(Me.txtTotalAmount.Text) - CDbl(Me.txtDiscountAmount.Text) - CDbl(Me.txtAdvance.Text) - CDbl(Me.txtDeduction.Text), StringTable2.GetString(9062))
        Else
            ' Other types leave the deduction out of the net, even though txtDeduction was still
            ' filled in above.
            Me.txtNetAmount.Text = Format(CDbl(Me.txtTotalAmount.Text) - CDbl(Me.txtDiscountAmount.Text) - CDbl(Me.txtAdvance.Text), StringTable2.GetString(9062))
        End If

        Me.txtAmountDue.Text = Format(CDbl(fQuotationDetail.txtAmountDue.Text), StringTable2.GetString(9062))
        ' The words are built from the amount due as reparsed from its formatted text, so they
        ' match the printed figure rather than the raw form value.
        Me.txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(CDbl(Me.txtAmountDue.Text)))

        If fQuotationDetail.chkShowNotes.Checked Then
            ' A string-table substring is removed and the result is trimmed. The leading "" &
            ' keeps the value a String.
            Me.txtNotes.Text = "" & Trim(fQuotationDetail.txtNotes.Text.Replace(StringTable2.GetString(232), ""))
        Else
            Me.txtNotes.Text = ""
        End If

        If RecordStore.Product.ShowLogo Then
            ' The path is a plain concatenation, so MessageText must already end with any needed
            ' directory separator.
            If IO.File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                ' Image.FromFile keeps the file open for as long as the cached image lives.
                If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                Me.picLogo.Image = logoImage
                Me.picLogo.Visible = ResourceReader.ReadInt32(168448) <> 0
            Else
                Me.picLogo.Visible = ResourceReader.ReadInt32(168452) <> 0
            End If
        Else
            Me.picLogo.Visible = ResourceReader.ReadInt32(168456) <> 0
        End If

        If RecordStore.Product.ShowFooterNote Then
            ' The blank-or-not state of the footer note becomes 0 or 1 and is compared through two
            ' configured values. The label text is set only when that chain matches; otherwise the
            ' label keeps its earlier text.
            If If(If(Trim(RecordStore.Product.FooterNote) = "", 0, 1) = ResourceReader.ReadInt32(168464), 1, 0) = ResourceReader.ReadInt32(168468) Then
                Me.lblFooterNote.Text = StringTable2.GetString(303845) & RecordStore.Product.FooterNote & StringTable2.GetString(24774)
                ' The old font is held so it can be disposed after the swap. Without the dispose,
                ' every page would leave one Font undisposed.
                Dim oldFooterNoteFont As Font = Me.lblFooterNote.Font
                Me.lblFooterNote.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(168472))
                If oldFooterNoteFont IsNot Nothing Then oldFooterNoteFont.Dispose()
            End If
        End If

        If RecordStore.Product.ShowValidityDate Then
            ' The validity date is taken from the form's date picker and formatted with its own
            ' string-table pattern.
            Me.lblValidityDate.Text = Format(fQuotationDetail.dteValidity.Value, StringTable2.GetString(22572))
            Dim oldValidityDateFont As Font = Me.lblValidityDate.Font
            Me.lblValidityDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(168476))
            If oldValidityDateFont IsNot Nothing Then oldValidityDateFont.Dispose()
        End If

        ' Visibility changes only when the checkbox state, as 0 or 1, equals the configured value.
        ' Otherwise the labels keep whatever visibility they already had.
        If If(fQuotationDetail.chkOptionA.Checked, 1, 0) = ResourceReader.ReadInt32(168480) Then
            Me.lblOptionA1.Visible = ResourceReader.ReadInt32(168484) <> 0
            Me.lblOptionA2.Visible = ResourceReader.ReadInt32(168488) <> 0
            Me.lblOptionA3.Visible = ResourceReader.ReadInt32(168492) <> 0
            Me.lblOptionA4.Visible = ResourceReader.ReadInt32(168496) <> 0
            Me.lblOptionA5.Visible = ResourceReader.ReadInt32(168500) <> 0
            Me.lblOptionA6.Visible = ResourceReader.ReadInt32(168504) <> 0
        End If

        If If(fQuotationDetail.chkOptionB.Checked, 1, 0) = ResourceReader.ReadInt32(168508) Then
            Me.lblOptionB1.Visible = ResourceReader.ReadInt32(168512) <> 0
            Me.lblOptionB2.Visible = ResourceReader.ReadInt32(168516) <> 0
            Me.lblOptionB3.Visible = ResourceReader.ReadInt32(168520) <> 0
            Me.lblOptionB4.Visible = ResourceReader.ReadInt32(168524) <> 0
            Me.lblOptionB5.Visible = ResourceReader.ReadInt32(168528) <> 0
            Me.lblOptionB6.Visible = ResourceReader.ReadInt32(168532) <> 0
        End If

        fQuotationDetail = QuotationDetailFormHolder.QuotationDetailForm

        ' Both titles wrap the document number in the same suffix used for the reference label and
        ' differ only in their prefix.
        If ReportContext.ActiveDocument.QuotationDetail.cboQuotationType.SelectedIndex = ResourceReader.ReadInt32(168536) Then
            Me.lblDocumentTitle.Text = StringTable2.GetString(323279) & ReportContext.ActiveDocument.QuotationDetail.txtDocumentNumber.Text & StringTable2.GetString(10647)
        Else
            Me.lblDocumentTitle.Text = StringTable2.GetString(295544) & ReportContext.ActiveDocument.QuotationDetail.txtDocumentNumber.Text & StringTable2.GetString(10647)
        End If
    End Sub

End Class
