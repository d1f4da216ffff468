' Fills the tax receipt's footer from the open invoice detail form each time the page footer is
' formatted. With no invoice number the amount and tax-ID fields are emptied. Otherwise amounts
' are formatted from the form or replaced by its blank placeholder, and the logos, caption, legend
' and date follow the product settings. The two image fields persist across pages, so each logo
' file is loaded at most once per report instance. The document type label, footer note and border
' shapes are set on every pass, whatever the invoice state.
Imports System.IO
Imports Support

Partial Public Class arReceiptTaxA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image
    Private secondLogoImage As Image

    ''' <summary>
    ''' Runs on every Format event of the page footer, so all of this repeats per page and must
    ''' leave the controls consistent each time.
    ''' </summary>
    Private Sub LoadTaxReceiptRows(ByVal sender As Object, ByVal e As EventArgs) Handles _pageFooter1.Format
        Dim frm As frmInvoiceDetail
        Dim intTaxType As Integer
        Dim cboMode As ComboBox

        ' With no invoice number the amount fields and tax ID are emptied instead of read from the
        ' form. The document type, footer note and shapes further down are still set.
        If txtInvoiceNumber.Text = "" Then
            frm = frmInvoiceDetail
            txtGrossAmount.Text = ""
            txtDiscount.Text = ""
            txtNetAmount.Text = ""
            txtGrossAmount.Text = ""
            txtDiscount.Text = ""
            txtTax.Text = ""
            txtNetAmount.Text = ""
            txtOtherTax.Text = ""
            txtTotal.Text = ""
            txtTotalInWords.Text = ""
            txtFooterNote.Text = ""
            txtTaxId.Text = ""
            frm = Nothing
        Else
            frm = frmInvoiceDetail
            ' When amounts are hidden, each field takes the form's blank placeholder text and the
            ' words line stays empty. The tax rate label is built either way.
            If frm.chkShowAmounts.Checked Then
                txtGrossAmount.Text = Format(CDbl(frm.txtGrossAmount.Text), StringTable2.GetString(9062))
                txtDiscount.Text = Format(CDbl(frm.txtDiscountAmount.Text), StringTable2.GetString(9062))
                lblTaxRate.Text = StringTable2.GetString(295484) & frm.txtTaxRate.Text & StringTable2.GetString(10647)
                txtTax.Text = Format(CDbl(frm.txtTax.Text), StringTable2.GetString(9062))
                txtOtherTax.Text = Format(CDbl(frm.txtOtherTaxAmount.Text), StringTable2.GetString(9062))
                ' Net is computed from the report's own formatted fields, not the form, so the
                ' format string must produce text that CDbl can read back. For the matching tax
                ' type, other tax is also subtracted: gross 100, discount 10, tax 5 and other tax
                ' 2 give 83, and any other type gives 85.
                If frm.cboTaxType.SelectedIndex = ResourceReader.ReadInt32(244696) Then
                    txtNetAmount.Text = Format(CDbl(txtGrossAmount.Text) - CDbl(txtDiscount.Text) - CDbl(txtTax.Text) - CDbl(txtOtherTax.Text), StringTable2.GetString(9062))
                Else
                    txtNetAmount.Text = Format(CDbl(txtGrossAmount.Text) - CDbl(txtDiscount.Text) - CDbl(txtTax.Text), StringTable2.GetString(9062))
                End If
                txtTotal.Text = Format(CDbl(frm.txtTotal.Text), StringTable2.GetString(9062))
                ' The total is parsed back from its formatted text, and that plain number string
                ' is what gets converted.
                txtTotalInWords.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(txtTotal.Text)))
            Else
                txtGrossAmount.Text = frm.txtBlank.Text
                txtDiscount.Text = frm.txtBlank.Text
                lblTaxRate.Text = StringTable2.GetString(295484) & frm.txtTaxRate.Text & StringTable2.GetString(10647)
                txtTax.Text = frm.txtBlank.Text
                txtOtherTax.Text = frm.txtBlank.Text
                txtNetAmount.Text = frm.txtBlank.Text
                txtTotal.Text = frm.txtBlank.Text
                txtTotalInWords.Text = ""
            End If

            If frm.chkShowTaxId.Checked Then
                ' Trims the form's tax ID and removes every occurrence of a fixed string-table
                ' entry.
                txtTaxId.Text = "" & Replace(Trim(frm.txtTaxId.Text), StringTable2.GetString(232), "")
            Else
                txtTaxId.Text = ""
            End If

            ' Each outcome (shown and found, shown but file missing, not shown) reads its own
            ' stored visibility flag, so a missing file raises no error.
            If RecordStore.Product.ShowLogo Then
                If File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                    ' Loads only while the cached field is empty, so later pages reuse the image.
                    ' The path is the MessageText prefix joined directly to the configured file
                    ' name.
                    If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                    picLogo.Image = logoImage
                    picLogo.Visible = ResourceReader.ReadInt32(244700) <> 0
                Else
                    picLogo.Visible = ResourceReader.ReadInt32(244704) <> 0
                End If
            Else
                picLogo.Visible = ResourceReader.ReadInt32(244708) <> 0
            End If

            If RecordStore.Product.ShowSecondLogo Then
                If File.Exists(DatabaseModule.MessageText & RecordStore.Product.SecondLogoFile) Then
                    If secondLogoImage Is Nothing Then secondLogoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.SecondLogoFile)
                    picSecondLogo.Image = secondLogoImage
                    picSecondLogo.Visible = ResourceReader.ReadInt32(244712) <> 0
                Else
                    picSecondLogo.Visible = ResourceReader.ReadInt32(244716) <> 0
                End If
            Else
                picSecondLogo.Visible = ResourceReader.ReadInt32(244720) <> 0
            End If

            If RecordStore.Product.ShowCaption Then
                ' A caption that is blank after trimming leaves the label's text and font
                ' unchanged.
                If (Trim(RecordStore.Product.CaptionText) = "") = False Then
                    lblCaption.Text = StringTable2.GetString(303845) & RecordStore.Product.CaptionText & StringTable2.GetString(24774)
                    ' The replaced font is disposed after the new one is assigned, because this
                    ' runs once per page and each New Font would otherwise keep its GDI resources
                    ' until finalization.
                    Dim oldCaptionFont As Font = lblCaption.Font
                    lblCaption.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(244736))
                    If oldCaptionFont IsNot Nothing Then oldCaptionFont.Dispose()
                End If
            End If

            ' Unlike the caption, the legend is applied even when its text is blank.
            If RecordStore.Product.ShowLegend Then
                lblLegend.Text = StringTable2.GetString(303845) & RecordStore.Product.LegendText & StringTable2.GetString(24774)
                Dim oldLegendFont As Font = lblLegend.Font
                lblLegend.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(244740))
                If oldLegendFont IsNot Nothing Then oldLegendFont.Dispose()
            End If

            ' The date appears only when both the product setting and the form's checkbox allow
            ' it.
            If RecordStore.Product.ShowDate Then
                If frmInvoiceDetail.chkShowDate.Checked Then
                    lblDate.Text = Format(frmInvoiceDetail.dtpDate.Value, StringTable2.GetString(22572))
                    Dim oldDateFont As Font = lblDate.Font
                    lblDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(244744))
                    If oldDateFont IsNot Nothing Then oldDateFont.Dispose()
                End If
            End If
            frm = Nothing
        End If

        intTaxType = frmInvoiceDetail.cboTaxType.SelectedIndex
        ' Picks one of two label prefixes around the document number by comparing the tax type
        ' index with a stored value.
        If intTaxType = ResourceReader.ReadInt32(244748) Then
            lblDocumentType.Text = StringTable2.GetString(323279) & frmInvoiceDetail.txtDocumentNumber.Text & StringTable2.GetString(10647)
        Else
            lblDocumentType.Text = StringTable2.GetString(295544) & frmInvoiceDetail.txtDocumentNumber.Text & StringTable2.GetString(10647)
        End If

        txtFooterNote.Text = "" & Trim(RecordStore.Product.FooterText)

        cboMode = frmInvoiceDetail.cboPrintMode
        ' Subtracting a stored offset gives the three consecutive entries starting at that offset
        ' one shared set of shape visibilities. Any other index, including one below the offset,
        ' uses the second set.
        Select Case cboMode.SelectedIndex - ResourceReader.ReadInt32(244752)
            Case 0, 1, 2
                Shape71.Visible = ResourceReader.ReadInt32(244756) <> 0
                Shape73.Visible = ResourceReader.ReadInt32(244760) <> 0
                Shape136.Visible = ResourceReader.ReadInt32(244764) <> 0
                Shape137.Visible = ResourceReader.ReadInt32(244768) <> 0
                Shape138.Visible = ResourceReader.ReadInt32(244772) <> 0
                Shape139.Visible = ResourceReader.ReadInt32(244776) <> 0
            Case Else
                Shape71.Visible = ResourceReader.ReadInt32(244780) <> 0
                Shape73.Visible = ResourceReader.ReadInt32(244784) <> 0
                Shape136.Visible = ResourceReader.ReadInt32(244788) <> 0
                Shape137.Visible = ResourceReader.ReadInt32(244792) <> 0
                Shape138.Visible = ResourceReader.ReadInt32(244796) <> 0
                Shape139.Visible = ResourceReader.ReadInt32(244800) <> 0
        End Select
        cboMode = Nothing
    End Sub

End Class
