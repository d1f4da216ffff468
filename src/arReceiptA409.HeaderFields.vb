' Fills the receipt's page header each time it is formatted, copying values from the invoice
' detail form, the company record in RecordStore.Product and the active document into report
' controls. One event handler does all the work in a fixed order. It sets the payment label, the
' note title and the "from" line first, then the logo and its four company text boxes. Next it
' builds the company name, a phone/fax string and an e-mail/website string, and appends the last
' two to the address. It ends with the document fields and their visibility. Two image fields
' cache the logo files, so each file is loaded from disk only on the first header that needs it.
Imports System.IO
Imports Support

Partial Public Class arReceiptA409
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image
    Private defaultLogoImage As Image

    ''' <summary>
    ''' Runs on every PageHeader1.Format, so it reassigns the same controls on each page; any
    ''' control it sets only under a condition keeps whatever text or visibility it already had when
    ''' that condition fails.
    ''' </summary>
    Private Sub FillReceiptFields(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format

        ' The checkbox becomes 1 or 0 and is compared with a stored integer, so which branch
        ' applies depends on that stored value as well as on the check state.
        If If(frmInvoiceDetail.RadioReceipt.Checked, 1, 0) = ResourceReader.ReadInt32(215584) Then
            ' The combo index is shifted by a stored offset before matching; a result outside 0 to
            ' 8 matches no case and leaves LabelReceiptPayment unchanged.
            Select Case frmInvoiceDetail.ComboAccountGroup.SelectedIndex - ResourceReader.ReadInt32(215588)
                Case 0
                    LabelReceiptPayment.Text = StringTable2.GetString(325544)
                Case 1
                    LabelReceiptPayment.Text = StringTable2.GetString(325593)
                Case 2
                    LabelReceiptPayment.Text = StringTable2.GetString(325644)
                Case 3
                    LabelReceiptPayment.Text = StringTable2.GetString(62000)
                Case 4
                    LabelReceiptPayment.Text = StringTable2.GetString(62047)
                Case 5
                    LabelReceiptPayment.Text = StringTable2.GetString(325741)
                Case 6
                    LabelReceiptPayment.Text = StringTable2.GetString(62131)
                Case 7
                    LabelReceiptPayment.Text = StringTable2.GetString(62176)
                Case 8
                    LabelReceiptPayment.Text = StringTable2.GetString(325796)
            End Select
        Else
            ' Gives the same table strings as the first branch for 0, 1, 2 and 5. For 3, 4, 6, 7
            ' and 8 it shows the trimmed account name typed on the form instead; for example a
            ' shifted index of 3 gives table string 62000 in the first branch but the account name
            ' here.
            Select Case frmInvoiceDetail.ComboAccountGroup.SelectedIndex - ResourceReader.ReadInt32(215592)
                Case 0
                    LabelReceiptPayment.Text = StringTable2.GetString(325544)
                Case 1
                    LabelReceiptPayment.Text = StringTable2.GetString(325593)
                Case 2
                    LabelReceiptPayment.Text = StringTable2.GetString(325644)
                Case 3
                    LabelReceiptPayment.Text = Trim(frmInvoiceDetail.TextAccountName.Text)
                Case 4
                    LabelReceiptPayment.Text = Trim(frmInvoiceDetail.TextAccountName.Text)
                Case 5
                    LabelReceiptPayment.Text = StringTable2.GetString(325741)
                Case 6
                    LabelReceiptPayment.Text = Trim(frmInvoiceDetail.TextAccountName.Text)
                Case 7
                    LabelReceiptPayment.Text = Trim(frmInvoiceDetail.TextAccountName.Text)
                Case 8
                    LabelReceiptPayment.Text = Trim(frmInvoiceDetail.TextAccountName.Text)
            End Select
        End If

        ' Visibility is written only when the remark is empty; with a remark present the title
        ' keeps its designed or previous state.
        If frmInvoiceDetail.TextRemark.Text = "" Then
            LabelNoteTitle.Visible = ResourceReader.ReadInt32(215604) <> 0
        End If

        ' VB And evaluates both operands, so every stored value here is read on each call; if
        ' neither condition holds, the label keeps its previous text.
        If _parityState = ResourceReader.ReadInt32(215608) And If(frmInvoiceDetail.TextReceivedFrom.Text.Trim() = "", 1, 0) = ResourceReader.ReadInt32(215620) Then
            LabelReceiptFrom.Text = frmInvoiceDetail.TextReceivedFrom.Text
        ElseIf If(_parityState = ResourceReader.ReadInt32(215624), 1, 0) = ResourceReader.ReadInt32(215628) And If(frmInvoiceDetail.TextPaidTo.Text.Trim() = "", 1, 0) = ResourceReader.ReadInt32(215640) Then
            LabelReceiptFrom.Text = frmInvoiceDetail.TextPaidTo.Text
        End If

        '//============ Set Logo =============
        If File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
            If frmInvoiceDetail.CheckShowLogo.Checked Then
                ' Image.FromFile runs at most once per report instance; later pages reuse the
                ' cached image.
                If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                PictureLogo.Image = logoImage
                PictureLogo.Visible = ResourceReader.ReadInt32(215644) <> 0
                PictureZoomSetter.Invoke(PictureLogo)
            Else
                If File.Exists(DatabaseModule.MessageText & StringTable2.GetString(295691)) Then
                    If defaultLogoImage Is Nothing Then defaultLogoImage = Image.FromFile(DatabaseModule.MessageText & StringTable2.GetString(295691))
                    PictureLogo.Image = defaultLogoImage
                    PictureLogo.Visible = ResourceReader.ReadInt32(215648) <> 0
                    RouteHolder.Invoke(PictureLogo)
                Else
                    PictureLogo.Image = Nothing
                    PictureLogo.Visible = ResourceReader.ReadInt32(215652) <> 0
                    RouteHolder.Invoke(PictureLogo)
                End If
                ' Whenever the product logo is not shown, the four company text boxes go through
                ' the same helper with values derived from stored numbers, separate from the
                ' product-logo path.
                InstanceHolder126.Invoke(TextCompanyName, InstanceHolder108.Call(ResourceReader.ReadSingle(215656)))
                InstanceHolder126.Invoke(TextAddress, InstanceHolder108.Call(ResourceReader.ReadSingle(215660)))
                InstanceHolder126.Invoke(TextCompanyInfo, InstanceHolder108.Call(ResourceReader.ReadSingle(215664)))
                InstanceHolder126.Invoke(TextTaxId, InstanceHolder108.Call(ResourceReader.ReadSingle(215668)))
            End If
        Else
            If File.Exists(DatabaseModule.MessageText & StringTable2.GetString(295691)) Then
                If defaultLogoImage Is Nothing Then defaultLogoImage = Image.FromFile(DatabaseModule.MessageText & StringTable2.GetString(295691))
                PictureLogo.Image = defaultLogoImage
                PictureLogo.Visible = ResourceReader.ReadInt32(215672) <> 0
                RouteHolder.Invoke(PictureLogo)
            Else
                PictureLogo.Image = Nothing
                PictureLogo.Visible = ResourceReader.ReadInt32(215676) <> 0
                RouteHolder.Invoke(PictureLogo)
            End If
            ' Applies the same text-box adjustment as the unchecked case above, reached here
            ' because the product logo file does not exist.
            InstanceHolder126.Invoke(TextCompanyName, InstanceHolder108.Call(ResourceReader.ReadSingle(215680)))
            InstanceHolder126.Invoke(TextAddress, InstanceHolder108.Call(ResourceReader.ReadSingle(215684)))
            InstanceHolder126.Invoke(TextCompanyInfo, InstanceHolder108.Call(ResourceReader.ReadSingle(215688)))
            InstanceHolder126.Invoke(TextTaxId, InstanceHolder108.Call(ResourceReader.ReadSingle(215692)))
        End If

        '//============ Set Company Name =============
        If If(RecordStore.Product.Branch = "", 1, 0) = ResourceReader.ReadInt32(215704) Then
            TextCompanyName.Text = "" & Trim(RecordStore.Product.CompanyName) & StringTable2.GetString(344) & RecordStore.Product.Branch & StringTable2.GetString(24774)
        Else
            TextCompanyName.Text = "" & Trim(RecordStore.Product.CompanyName)
        End If

        '//============ Set Telephone / Fax =============
        Dim phoneText As String = String.Empty
        ' phoneText stays empty unless one of three cases matches. The first joins both fields
        ' with a middle string. The second shows the telephone and requires Fax to be literally
        ' empty, and the third shows the fax and requires Telephone to be literally empty. The
        ' language flag only picks which set of prefix strings is used.
        If If(RecordStore.Product.UseLocalLanguage, 1, 0) = ResourceReader.ReadInt32(215732) Then
            If If(RecordStore.Product.Telephone = "", 1, 0) = ResourceReader.ReadInt32(215744) And If(RecordStore.Product.Fax = "", 1, 0) = ResourceReader.ReadInt32(215756) Then
                phoneText = StringTable2.GetString(295710) & RecordStore.Product.Telephone & StringTable2.GetString(295725) & RecordStore.Product.Fax
            ElseIf If(RecordStore.Product.Telephone = "", 1, 0) = ResourceReader.ReadInt32(215768) And RecordStore.Product.Fax = "" Then
                phoneText = StringTable2.GetString(295710) & RecordStore.Product.Telephone
            ElseIf RecordStore.Product.Telephone = "" And If(RecordStore.Product.Fax = "", 1, 0) = ResourceReader.ReadInt32(215796) Then
                phoneText = StringTable2.GetString(295746) & RecordStore.Product.Fax
            End If
        Else
            If If(RecordStore.Product.Telephone = "", 1, 0) = ResourceReader.ReadInt32(215808) And If(RecordStore.Product.Fax = "", 1, 0) = ResourceReader.ReadInt32(215820) Then
                phoneText = StringTable2.GetString(295765) & RecordStore.Product.Telephone & StringTable2.GetString(295780) & RecordStore.Product.Fax
            ElseIf If(RecordStore.Product.Telephone = "", 1, 0) = ResourceReader.ReadInt32(215832) And RecordStore.Product.Fax = "" Then
                phoneText = StringTable2.GetString(295765) & RecordStore.Product.Telephone
            ElseIf RecordStore.Product.Telephone = "" And If(RecordStore.Product.Fax = "", 1, 0) = ResourceReader.ReadInt32(215860) Then
                phoneText = StringTable2.GetString(295797) & RecordStore.Product.Fax
            End If
        End If

        '//============ Set E-mail / Website =============
        Dim webText As String = String.Empty
        ' Built the same way as phoneText, with the two parts joined by the separator string that
        ' the address also uses; if no case matches, webText stays empty.
        If If(RecordStore.Product.Email = "", 1, 0) = ResourceReader.ReadInt32(215872) And If(RecordStore.Product.Website = "", 1, 0) = ResourceReader.ReadInt32(215884) Then
            webText = "" & RecordStore.Product.Email & StringTable2.GetString(130359) & RecordStore.Product.Website
        ElseIf If(RecordStore.Product.Email = "", 1, 0) = ResourceReader.ReadInt32(215896) And RecordStore.Product.Website = "" Then
            webText = "" & RecordStore.Product.Email
        ElseIf RecordStore.Product.Email = "" And If(RecordStore.Product.Website = "", 1, 0) = ResourceReader.ReadInt32(215924) Then
            webText = "" & RecordStore.Product.Website
        End If

        '//============ Set Company Address =============
        If If(RecordStore.Product.UseLocalLanguage, 1, 0) = ResourceReader.ReadInt32(215928) Then
            If Trim(RecordStore.Product.Province) = StringTable2.GetString(109006) Then
                TextAddress.Text = "" & RecordStore.Product.Address & StringTable2.GetString(69591) & Trim(RecordStore.Product.District) & StringTable2.GetString(69588) & Trim(RecordStore.Product.Province) & StringTable2.GetString(69588) & Trim(RecordStore.Product.PostCode) & StringTable2.GetString(130359) & phoneText
            Else
                TextAddress.Text = "" & Trim(RecordStore.Product.Address) & StringTable2.GetString(69574) & Trim(RecordStore.Product.District) & StringTable2.GetString(69581) & Trim(RecordStore.Product.Province) & StringTable2.GetString(69588) & Trim(RecordStore.Product.PostCode) & StringTable2.GetString(130359) & phoneText
            End If
        Else
            TextAddress.Text = "" & RecordStore.Product.Address & StringTable2.GetString(69588) & Trim(RecordStore.Product.District) & StringTable2.GetString(69588) & Trim(RecordStore.Product.Province) & StringTable2.GetString(69588) & Trim(RecordStore.Product.PostCode) & StringTable2.GetString(130359) & phoneText
        End If

        ' Or means the web part is appended when either emptiness test matches, reusing the
        ' webText computed above, which may itself be empty.
        If If(RecordStore.Product.Email = "", 1, 0) = ResourceReader.ReadInt32(216080) Or If(RecordStore.Product.Website = "", 1, 0) = ResourceReader.ReadInt32(216092) Then
            TextAddress.Text = TextAddress.Text & StringTable2.GetString(130359) & webText
        End If
        ' Concatenating with "" turns a Nothing TaxId into an empty string instead of a null text.
        TextTaxId.Text = "" & RecordStore.Product.TaxId

        '//============ Set Document Detail =============
        With ReportContext.ActiveDocument.InvoiceDetail
            ' The number and the barcode take the same trimmed value, so they always match.
            TextDocumentNo.Text = Trim(.TextDocumentNo.Text)
            BarcodeDocumentNo.Text = Trim(.TextDocumentNo.Text)
            TextNote.Text = Trim(.TextRemark.Text)
            ' The customer name is printed only when the helper check on the lookup control
            ' returns True; otherwise it is cleared for this page.
            If SlotHolder078.Call(PloverHolder.Invoke(.LookUpCustomer), ResourceReader.ReadInt32(216096), ResourceReader.ReadInt32(216100) <> 0) Then
                TextCustomerName.Text = Trim(.LookUpCustomer.Text)
            Else
                TextCustomerName.Text = ""
            End If
            CustomerCode.Text = "" & Trim(.CustomerCode.Text)
            TextContact.Text = "" & Trim(.TextContact.Text)
            TextDescription.Text = "" & .TextDetail.Text
            ' Unlike the name, the customer address is not cleared when this check fails, so it
            ' keeps its previous value.
            If SlotHolder078.Call(PloverHolder.Invoke(.CustomerCode), ResourceReader.ReadInt32(216104), ResourceReader.ReadInt32(216108) <> 0) Then
                TextCustomerAddress.Text = .TextAddress.Text
            End If
            TextAmount.Text = "" & .TextTotal.Text
            TextAmountText.Text = "" & .TextTotalText.Text
            ' Trim yields a String that FormatDateTime implicitly converts to Date, so text that
            ' is not a valid date raises an InvalidCastException while the header is formatting.
            ' The format comes from a stored integer cast to DateFormat.
            TextChequeDate.Text = "" & FormatDateTime(Trim(InstanceHolder115.Invoke(.DateCheque)), CType(ResourceReader.ReadInt32(216112), DateFormat))
            TextDueDate.Text = "" & FormatDateTime(InstanceHolder115.Invoke(.DateDue), CType(ResourceReader.ReadInt32(216116), DateFormat))
            TextBank.Text = "" & .TextBank.Text

            ' Each Visible flag below comes from a stored integer compared with zero, so the
            ' checkbox only chooses which stored value applies.
            If .CheckShowBarcode.Checked Then
                BarcodeDocumentNo.Visible = ResourceReader.ReadInt32(216120) <> 0
            Else
                BarcodeDocumentNo.Visible = ResourceReader.ReadInt32(216124) <> 0
            End If

            If .CheckCheque.Checked Then
                TextChequeDate.Visible = ResourceReader.ReadInt32(216128) <> 0
                LabelChequeDate.Visible = ResourceReader.ReadInt32(216132) <> 0
            Else
                TextChequeDate.Visible = ResourceReader.ReadInt32(216136) <> 0
                LabelChequeDate.Visible = ResourceReader.ReadInt32(216140) <> 0
            End If

            If .CheckDueDate.Checked Then
                TextDueDate.Visible = ResourceReader.ReadInt32(216144) <> 0
                LabelDueDate.Visible = ResourceReader.ReadInt32(216148) <> 0
            Else
                TextDueDate.Visible = ResourceReader.ReadInt32(216152) <> 0
                LabelDueDate.Visible = ResourceReader.ReadInt32(216156) <> 0
            End If
        End With
    End Sub

End Class
