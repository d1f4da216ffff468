' Fills the quotation report's totals footer by copying amounts from the open quotation form and
' reformatting each with one shared number format. The net amount is rebuilt from the already
' formatted text. It subtracts the discount and deposit, and for one document type the used value
' as well. The same handler also sets the amount in words, client field, logo, slogan, date,
' visibility of the discount and deposit blocks, and the document title. The logo is cached in a
' field, while fonts are replaced on each run and the previous one is disposed.
Imports System.IO
Imports Support

Partial Public Class arQuotationA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image

    ''' <summary>
    ''' Runs on every page footer Format event, so every field is recomputed per page. Each source
    ''' text box must parse with CDbl or the handler throws.
    ''' </summary>
    Private Sub FillReportFields(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooterSection.Format
        Dim fDoc As frmQuotationDetail = ReportContext.ActiveDocument.TheCurrentQuotation
        Me.txtTotHT.Text = Format(CDbl(fDoc.txtTotHT.Text), StringTable2.GetString(9062))
        Me.txtRemise.Text = Format(CDbl(fDoc.txtDiscountAmount.Text), StringTable2.GetString(9062))
        Me.txtHTNetAccount.Text = Format(CDbl(Me.txtTotHT.Text) - CDbl(Me.txtRemise.Text), StringTable2.GetString(9062))
        Me.txtRemise.Text = Format(CDbl(fDoc.txtDiscountAmount.Text), StringTable2.GetString(9062))
        Me.txtAccount.Text = Format(CDbl(fDoc.txtAccount.Text), StringTable2.GetString(9062))
        ' The net reads back the total, discount and deposit as already formatted, so any
        ' rounding from the format carries into it. Example: 1000 − 100 − 200 = 700.
        Me.txtHTNetAccount.Text = Format(CDbl(Me.txtTotHT.Text) - CDbl(Me.txtRemise.Text) - CDbl(Me.txtAccount.Text), StringTable2.GetString(9062))
        Me.txtAvoirpur.Text = Format(CDbl(fDoc.txtUsedValue.Text), StringTable2.GetString(9062))
        Dim docType As Integer
        ' Only when the selected document type index equals the stored value is the used value
        ' also subtracted. Example: 1000 − 100 − 200 − 50 = 650.
        If fDoc.cboDocType.SelectedIndex = ResourceReader.ReadInt32(174904) Then
            Me.txtHTNetAccount.Text = Format(CDbl(Me.txtTotHT.Text) - CDbl(Me.txtRemise.Text) - CDbl(Me.txtAccount.Text) - CDbl(Me.txtAvoirpur.Text), StringTable2.GetString(9062))
        Else
            Me.txtHTNetAccount.Text = Format(CDbl(Me.txtTotHT.Text) - CDbl(Me.txtRemise.Text) - CDbl(Me.txtAccount.Text), StringTable2.GetString(9062))
        End If
        Me.txtTotTTC.Text = Format(CDbl(fDoc.txtTotTTC.Text), StringTable2.GetString(9062))
        ' The words are built from the formatted TTC text, so they follow its rounding.
        Me.txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(CDbl(Me.txtTotTTC.Text)))
        If fDoc.chkShowClientMF.Checked Then
            ' Removes every occurrence of a stored substring from the client text, then trims both
            ' ends.
            Me.txtClientMF.Text = "" & Trim(fDoc.txtClientMF.Text.Replace(StringTable2.GetString(232), ""))
        Else
            Me.txtClientMF.Text = ""
        End If
        If RecordStore.Product.ShowLogo Then
            ' The path is the MessageText prefix joined to the product's logo file name. The image
            ' is loaded only while the cache is Nothing, so later pages reuse the first load.
            If File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                Me.picLogo.Image = logoImage
                ' Each visibility flag is a stored integer, where any nonzero value means visible.
                Me.picLogo.Visible = ResourceReader.ReadInt32(174908) <> 0
            Else
                Me.picLogo.Visible = ResourceReader.ReadInt32(174912) <> 0
            End If
        Else
            Me.picLogo.Visible = ResourceReader.ReadInt32(174916) <> 0
        End If
        If RecordStore.Product.ShowSlogan Then
            ' Compares the trimmed slogan with an empty string, using text or binary comparison as
            ' a stored flag chooses. The result is matched against stored values before the label
            ' is set.
            If If(StrComp(RecordStore.Product.Slogan.Trim(), "", If(ResourceReader.ReadInt32(174920) <> 0, CompareMethod.Text, CompareMethod.Binary)) = ResourceReader.ReadInt32(174924), 1, 0) = ResourceReader.ReadInt32(174928) Then
                Me.lblSlogan.Text = StringTable2.GetString(303845) & RecordStore.Product.Slogan & StringTable2.GetString(24774)
                ' The previous font is kept so it can be disposed after the new one is assigned,
                ' which stops per-page handles from piling up.
                Dim oldSloganFont As Font = Me.lblSlogan.Font
                Me.lblSlogan.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(174932))
                If oldSloganFont IsNot Nothing Then oldSloganFont.Dispose()
            End If
        End If
        If RecordStore.Product.ShowDate Then
            Me.lblDate.Text = Format(fDoc.dtpDate.Value, StringTable2.GetString(22572))
            Dim oldDateFont As Font = Me.lblDate.Font
            Me.lblDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(174936))
            If oldDateFont IsNot Nothing Then oldDateFont.Dispose()
        End If
        ' The checkbox becomes 1 or 0 and is matched against a stored value. On a match, the six
        ' discount controls take stored visibility flags; otherwise they keep their designed
        ' state.
        If If(fDoc.chkShowDiscount.Checked, 1, 0) = ResourceReader.ReadInt32(174940) Then
            Me.hdrDiscount.Visible = ResourceReader.ReadInt32(174944) <> 0
            Me.fldDiscount.Visible = ResourceReader.ReadInt32(174948) <> 0
            Me.lblTotRemise.Visible = ResourceReader.ReadInt32(174952) <> 0
            Me.lblNetHT.Visible = ResourceReader.ReadInt32(174956) <> 0
            Me.lnDiscount1.Visible = ResourceReader.ReadInt32(174960) <> 0
            Me.lnDiscount2.Visible = ResourceReader.ReadInt32(174964) <> 0
        End If
        ' Same pattern as the discount block, applied to the six deposit controls.
        If If(fDoc.chkShowAccount.Checked, 1, 0) = ResourceReader.ReadInt32(174968) Then
            Me.hdrAccount.Visible = ResourceReader.ReadInt32(174972) <> 0
            Me.fldAccount.Visible = ResourceReader.ReadInt32(174976) <> 0
            Me.lblTotAccount.Visible = ResourceReader.ReadInt32(174980) <> 0
            Me.lblNetToPay.Visible = ResourceReader.ReadInt32(174984) <> 0
            Me.lnAccount1.Visible = ResourceReader.ReadInt32(174988) <> 0
            Me.lnAccount2.Visible = ResourceReader.ReadInt32(174992) <> 0
        End If
        fDoc = QuotationDetailFormHolder.QuotationDetailForm
        docType = ReportContext.ActiveDocument.TheCurrentQuotation.cboDocType.SelectedIndex
        ' The title prefix depends on the document type index, which is read again from the
        ' current quotation.
        If docType = ResourceReader.ReadInt32(174996) Then
            Me.lblDocTitle.Text = StringTable2.GetString(323279) & ReportContext.ActiveDocument.TheCurrentQuotation.txtDocNumber.Text & StringTable2.GetString(10647)
        Else
            Me.lblDocTitle.Text = StringTable2.GetString(295544) & ReportContext.ActiveDocument.TheCurrentQuotation.txtDocNumber.Text & StringTable2.GetString(10647)
        End If
    End Sub

End Class
