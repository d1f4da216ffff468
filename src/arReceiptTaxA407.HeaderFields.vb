' Fills the receipt's page header each time the report formats it. It reads the document title,
' note, reference, customer fields, dates and display options from the active invoice-detail form,
' and the company name, address, contact details, tax ID and logo from RecordStore.Product. The
' handler works in a fixed order: title, note and reference, logo, company block, then customer
' block. The phone and contact strings built in the company block are joined into the address
' text, so they must be computed before the address is assigned and before the contact line is
' appended.
Imports Support
Imports BelriRia.Support

Partial Public Class arReceiptTaxA407
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Events"

    ''' <summary>
    ''' Handles the ActiveReports Format event of ReportPageHeader, so it runs whenever the header
    ''' is laid out and must set every header control it owns on each run. Most values come from
    ''' ReportContext.ActiveDocument.InvoiceDetail. Company data comes from RecordStore.Product.
    ''' Selector and slot values are read from ConstantTable rather than written inline.
    ''' </summary>
    Private Sub OnPageHeaderFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportPageHeader.Format
        ' sPhone and sContact start empty and are filled by the phone/fax and email/website
        ' branches below. They are then appended to the company address text.
        Dim sPhone, sContact As String
        ' Reused scratch array: each company-name and address variant allocates a fresh one, fills
        ' it slot by slot, and passes it to SharedHolder031 to join into one string.
        Dim sParts() As String
        Dim frm As frmInvoiceDetail

#Region "Document Title"
        ' The tax-invoice checkbox is turned into 1 or 0 and compared with a stored integer, so
        ' bFlag picks which title table applies. The checkbox state alone does not decide it.
        Dim bFlag As Boolean = If(BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkTaxInvoice), 1, 0) = ConstantTable.ReadInt32(267148)
        If bFlag Then
            ' The doc-type value minus a stored offset picks the case. A result not listed here,
            ' and case 3, leave lblDocTitle with whatever text it already had.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cboDocType) - ConstantTable.ReadInt32(267152)
                Case 0
                    TextSetter.Invoke(lblDocTitle, StringTable2.GetString(61895))
                Case 1
                    TextSetter.Invoke(lblDocTitle, StringTable2.GetString(61924))
                Case 3
                Case 4
                    TextSetter.Invoke(lblDocTitle, StringTable2.GetString(62000))
                Case 5
                    TextSetter.Invoke(lblDocTitle, StringTable2.GetString(62047))
                Case 6
                    TextSetter.Invoke(lblDocTitle, StringTable2.GetString(325741))
                Case 7
                    TextSetter.Invoke(lblDocTitle, StringTable2.GetString(62131))
                Case 8
                    TextSetter.Invoke(lblDocTitle, StringTable2.GetString(62176))
                Case 9
                    TextSetter.Invoke(lblDocTitle, StringTable2.GetString(62239))
            End Select
        Else
            ' The non-tax table uses a different stored offset. Cases 0, 1 and 6 set the same
            ' fixed strings as the tax table. For example, a result of 6 in either table sets
            ' string 325741. Every other listed case copies the user-typed txtDocTitle instead.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cboDocType) - ConstantTable.ReadInt32(267156)
                Case 0
                    TextSetter.Invoke(lblDocTitle, StringTable2.GetString(61895))
                Case 1
                    TextSetter.Invoke(lblDocTitle, StringTable2.GetString(61924))
                Case 2, 3
                    TextSetter.Invoke(lblDocTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocTitle)))
                Case 4
                    TextSetter.Invoke(lblDocTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocTitle)))
                Case 5
                    TextSetter.Invoke(lblDocTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocTitle)))
                Case 6
                    TextSetter.Invoke(lblDocTitle, StringTable2.GetString(325741))
                Case 7
                    TextSetter.Invoke(lblDocTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocTitle)))
                Case 8
                    TextSetter.Invoke(lblDocTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocTitle)))
                Case 9
                    TextSetter.Invoke(lblDocTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocTitle)))
            End Select
        End If
#End Region

#Region "Note and Reference"
        ' The note text is compared with an empty string using a stored flag. When the result
        ' equals the stored value, lblNote's visibility is set from another stored flag.
        bFlag = SlotHolder106.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtNote), "", ConstantTable.ReadInt32(267160) <> 0) = ConstantTable.ReadInt32(267164)
        If bFlag Then Holder009.Invoke(lblNote, ConstantTable.ReadInt32(267168) <> 0)
        ' The PO number wins as the reference only when _defaultFlags matches a stored value and
        ' the trimmed PO number passes the empty-string test. The trimmed text is used only for
        ' the test; the untrimmed text is what gets written.
        bFlag = _defaultFlags = ConstantTable.ReadInt32(267172) And If(SlotHolder106.Call(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtPoNo)), "", ConstantTable.ReadInt32(267176) <> 0) = ConstantTable.ReadInt32(267180), 1, 0) = ConstantTable.ReadInt32(267184)
        If bFlag Then
            TextSetter.Invoke(txtReference, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtPoNo))
        Else
            ' Fallback when the PO number was not used: the same two-part test runs against a
            ' different stored value and the trimmed reference number. If that also fails,
            ' txtReference is left unchanged.
            bFlag = If(_defaultFlags = ConstantTable.ReadInt32(267188), 1, 0) = ConstantTable.ReadInt32(267192) And If(SlotHolder106.Call(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtRefNo)), "", ConstantTable.ReadInt32(267196) <> 0) = ConstantTable.ReadInt32(267200), 1, 0) = ConstantTable.ReadInt32(267204)
            If bFlag Then TextSetter.Invoke(txtReference, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtRefNo))
        End If
#End Region

#Region "Logo"
        ' Checks the value built from DatabaseModule.MessageText and the product's logo file name.
        ' The same combined value is rebuilt below when the picture is loaded.
        bFlag = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFile))
        Dim bCheck As Boolean
        If bFlag Then
            bCheck = BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkCompanyLogo)
            If bCheck Then
                ' Company logo chosen and checked: the picture is loaded from the product logo
                ' path, its visibility is set, and it is zoomed. In this path the four company
                ' text boxes keep their designed positions.
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                Holder009.Invoke(picLogo, ConstantTable.ReadInt32(267208) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' The logo box is unchecked, so the code tries a fixed file name (string 295691)
                ' under the same MessageText prefix. If that check fails, it falls back to the
                ' built-in LogoImageHolder.LogoImage.
                bCheck = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If bCheck Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ConstantTable.ReadInt32(267212) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ConstantTable.ReadInt32(267216) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' Without the product logo, the company name, address, second line and tax ID
                ' boxes are each given a stored single-precision value through InstanceHolder108.
                ' The outer else branch repeats this with its own stored values.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Call(ConstantTable.ReadSingle(267220)))
                InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Call(ConstantTable.ReadSingle(267224)))
                InstanceHolder126.Invoke(txtCompanyLine2, InstanceHolder108.Call(ConstantTable.ReadSingle(267228)))
                InstanceHolder126.Invoke(txtTaxId, InstanceHolder108.Call(ConstantTable.ReadSingle(267232)))
            End If
        Else
            ' The product logo check failed, so the company-logo checkbox is not consulted. The
            ' same fixed-file-then-built-in fallback runs as in the unchecked case.
            bCheck = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If bCheck Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ConstantTable.ReadInt32(267236) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ConstantTable.ReadInt32(267240) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Call(ConstantTable.ReadSingle(267244)))
            InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Call(ConstantTable.ReadSingle(267248)))
            InstanceHolder126.Invoke(txtCompanyLine2, InstanceHolder108.Call(ConstantTable.ReadSingle(267252)))
            InstanceHolder126.Invoke(txtTaxId, InstanceHolder108.Call(ConstantTable.ReadSingle(267256)))
        End If
#End Region

#Region "Company"
        ' When BranchName passes the empty-string test, the company name is joined with the branch
        ' name between two fixed strings. Otherwise only the company name is shown.
        bCheck = If(SlotHolder106.Call(RecordStore.Product.BranchName, "", ConstantTable.ReadInt32(267260) <> 0) = ConstantTable.ReadInt32(267264), 1, 0) = ConstantTable.ReadInt32(267268)
        If bCheck Then
            ' Slot indexes and the array size come from ConstantTable. The first assigned slot is
            ' an empty string, followed by the name, a fixed string, the branch and a closing
            ' fixed string.
            sParts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(267272))
            sParts(ConstantTable.ReadInt32(267276)) = ""
            sParts(ConstantTable.ReadInt32(267280)) = SelfHolder042.Call(RecordStore.Product.CompanyName)
            sParts(ConstantTable.ReadInt32(267284)) = StringTable2.GetString(344)
            sParts(ConstantTable.ReadInt32(267288)) = RecordStore.Product.BranchName
            sParts(ConstantTable.ReadInt32(267292)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(txtCompanyName, SharedHolder031.Call(sParts))
        Else
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Call("", SelfHolder042.Call(RecordStore.Product.CompanyName)))
        End If

        sPhone = String.Empty
        ' LocalFormat picks one of two label sets for phone and fax: strings 295710/295725/295746
        ' or 295765/295780/295797. The three-way structure is the same in both.
        bCheck = If(RecordStore.Product.LocalFormat, 1, 0) = ConstantTable.ReadInt32(267296)
        If bCheck Then
            ' Three exclusive cases based on how Phone and Fax each compare with an empty string:
            ' both give a labelled phone-and-fax string, one gives only the labelled phone, the
            ' other only the labelled fax. If no test matches, sPhone stays String.Empty.
            bFlag = If(SlotHolder106.Call(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(267300) <> 0) = ConstantTable.ReadInt32(267304), 1, 0) = ConstantTable.ReadInt32(267308) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ConstantTable.ReadInt32(267312) <> 0) = ConstantTable.ReadInt32(267316), 1, 0) = ConstantTable.ReadInt32(267320)
            If bFlag Then
                sPhone = SharedHolder138.Call(StringTable2.GetString(295710), RecordStore.Product.Phone, StringTable2.GetString(295725), RecordStore.Product.Fax)
            Else
                bCheck = If(SlotHolder106.Call(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(267324) <> 0) = ConstantTable.ReadInt32(267328), 1, 0) = ConstantTable.ReadInt32(267332) And SlotHolder106.Call(RecordStore.Product.Fax, "", ConstantTable.ReadInt32(267336) <> 0) = ConstantTable.ReadInt32(267340)
                If bCheck Then
                    sPhone = DayHolder.Call(StringTable2.GetString(295710), RecordStore.Product.Phone)
                Else
                    bCheck = SlotHolder106.Call(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(267344) <> 0) = ConstantTable.ReadInt32(267348) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ConstantTable.ReadInt32(267352) <> 0) = ConstantTable.ReadInt32(267356), 1, 0) = ConstantTable.ReadInt32(267360)
                    If bCheck Then sPhone = DayHolder.Call(StringTable2.GetString(295746), RecordStore.Product.Fax)
                End If
            End If
        Else
            bCheck = If(SlotHolder106.Call(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(267364) <> 0) = ConstantTable.ReadInt32(267368), 1, 0) = ConstantTable.ReadInt32(267372) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ConstantTable.ReadInt32(267376) <> 0) = ConstantTable.ReadInt32(267380), 1, 0) = ConstantTable.ReadInt32(267384)
            If bCheck Then
                sPhone = SharedHolder138.Call(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Fax)
            Else
                bCheck = If(SlotHolder106.Call(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(267388) <> 0) = ConstantTable.ReadInt32(267392), 1, 0) = ConstantTable.ReadInt32(267396) And SlotHolder106.Call(RecordStore.Product.Fax, "", ConstantTable.ReadInt32(267400) <> 0) = ConstantTable.ReadInt32(267404)
                If bCheck Then
                    sPhone = DayHolder.Call(StringTable2.GetString(295765), RecordStore.Product.Phone)
                Else
                    bCheck = SlotHolder106.Call(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(267408) <> 0) = ConstantTable.ReadInt32(267412) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ConstantTable.ReadInt32(267416) <> 0) = ConstantTable.ReadInt32(267420), 1, 0) = ConstantTable.ReadInt32(267424)
                    If bCheck Then sPhone = DayHolder.Call(StringTable2.GetString(295797), RecordStore.Product.Fax)
                End If
            End If
        End If

        sContact = String.Empty
        ' Same three-way pattern for Email and Website: both are joined with separator string
        ' 130359, or either one is used alone with no label. If neither matches, sContact stays
        ' empty.
        bCheck = If(SlotHolder106.Call(RecordStore.Product.Email, "", ConstantTable.ReadInt32(267428) <> 0) = ConstantTable.ReadInt32(267432), 1, 0) = ConstantTable.ReadInt32(267436) And If(SlotHolder106.Call(RecordStore.Product.Website, "", ConstantTable.ReadInt32(267440) <> 0) = ConstantTable.ReadInt32(267444), 1, 0) = ConstantTable.ReadInt32(267448)
        If bCheck Then
            sContact = SharedHolder138.Call("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.Website)
        Else
            bCheck = If(SlotHolder106.Call(RecordStore.Product.Email, "", ConstantTable.ReadInt32(267452) <> 0) = ConstantTable.ReadInt32(267456), 1, 0) = ConstantTable.ReadInt32(267460) And SlotHolder106.Call(RecordStore.Product.Website, "", ConstantTable.ReadInt32(267464) <> 0) = ConstantTable.ReadInt32(267468)
            If bCheck Then
                sContact = DayHolder.Call("", RecordStore.Product.Email)
            Else
                bCheck = SlotHolder106.Call(RecordStore.Product.Email, "", ConstantTable.ReadInt32(267472) <> 0) = ConstantTable.ReadInt32(267476) And If(SlotHolder106.Call(RecordStore.Product.Website, "", ConstantTable.ReadInt32(267480) <> 0) = ConstantTable.ReadInt32(267484), 1, 0) = ConstantTable.ReadInt32(267488)
                If bCheck Then sContact = DayHolder.Call("", RecordStore.Product.Website)
            End If
        End If

        bCheck = If(RecordStore.Product.LocalFormat, 1, 0) = ConstantTable.ReadInt32(267492)
        If bCheck Then
            ' In local format, the province's comparison with string 109006 chooses between two
            ' address layouts. They differ only in the separator strings placed before district
            ' and province, and one layout passes Address without SelfHolder042.
            bFlag = SlotHolder106.Call(SelfHolder042.Call(RecordStore.Product.Province), StringTable2.GetString(109006), ConstantTable.ReadInt32(267496) <> 0) = ConstantTable.ReadInt32(267500)
            If bFlag Then
                sParts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(267504))
                sParts(ConstantTable.ReadInt32(267508)) = ""
                sParts(ConstantTable.ReadInt32(267512)) = RecordStore.Product.Address
                sParts(ConstantTable.ReadInt32(267516)) = StringTable2.GetString(69591)
                sParts(ConstantTable.ReadInt32(267520)) = SelfHolder042.Call(RecordStore.Product.District)
                sParts(ConstantTable.ReadInt32(267524)) = StringTable2.GetString(69588)
                sParts(ConstantTable.ReadInt32(267528)) = SelfHolder042.Call(RecordStore.Product.Province)
                sParts(ConstantTable.ReadInt32(267532)) = StringTable2.GetString(69588)
                sParts(ConstantTable.ReadInt32(267536)) = SelfHolder042.Call(RecordStore.Product.PostalCode)
                sParts(ConstantTable.ReadInt32(267540)) = StringTable2.GetString(130359)
                sParts(ConstantTable.ReadInt32(267544)) = sPhone
                ' Both local layouts end with separator 130359 followed by sPhone. So when sPhone
                ' is empty, the address still ends with that separator.
                ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(sParts))
            Else
                sParts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(267548))
                sParts(ConstantTable.ReadInt32(267552)) = ""
                sParts(ConstantTable.ReadInt32(267556)) = SelfHolder042.Call(RecordStore.Product.Address)
                sParts(ConstantTable.ReadInt32(267560)) = StringTable2.GetString(69574)
                sParts(ConstantTable.ReadInt32(267564)) = SelfHolder042.Call(RecordStore.Product.District)
                sParts(ConstantTable.ReadInt32(267568)) = StringTable2.GetString(69581)
                sParts(ConstantTable.ReadInt32(267572)) = SelfHolder042.Call(RecordStore.Product.Province)
                sParts(ConstantTable.ReadInt32(267576)) = StringTable2.GetString(69588)
                sParts(ConstantTable.ReadInt32(267580)) = SelfHolder042.Call(RecordStore.Product.PostalCode)
                sParts(ConstantTable.ReadInt32(267584)) = StringTable2.GetString(130359)
                sParts(ConstantTable.ReadInt32(267588)) = sPhone
                ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(sParts))
            End If
        Else
            ' Non-local layout: address, district, province and postal code are all separated by
            ' string 69588, then separator 130359 and sPhone.
            sParts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(267592))
            sParts(ConstantTable.ReadInt32(267596)) = ""
            sParts(ConstantTable.ReadInt32(267600)) = RecordStore.Product.Address
            sParts(ConstantTable.ReadInt32(267604)) = StringTable2.GetString(69588)
            sParts(ConstantTable.ReadInt32(267608)) = SelfHolder042.Call(RecordStore.Product.District)
            sParts(ConstantTable.ReadInt32(267612)) = StringTable2.GetString(69588)
            sParts(ConstantTable.ReadInt32(267616)) = SelfHolder042.Call(RecordStore.Product.Province)
            sParts(ConstantTable.ReadInt32(267620)) = StringTable2.GetString(69588)
            sParts(ConstantTable.ReadInt32(267624)) = SelfHolder042.Call(RecordStore.Product.PostalCode)
            sParts(ConstantTable.ReadInt32(267628)) = StringTable2.GetString(130359)
            sParts(ConstantTable.ReadInt32(267632)) = sPhone
            ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(sParts))
        End If

        ' When either Email or Website passes its test, separator 130359 and sContact are appended
        ' to the text already in txtAddress. This must run after the address assignment above, or
        ' the contact would be added to the previous text.
        bCheck = If(SlotHolder106.Call(RecordStore.Product.Email, "", ConstantTable.ReadInt32(267636) <> 0) = ConstantTable.ReadInt32(267640), 1, 0) = ConstantTable.ReadInt32(267644) Or If(SlotHolder106.Call(RecordStore.Product.Website, "", ConstantTable.ReadInt32(267648) <> 0) = ConstantTable.ReadInt32(267652), 1, 0) = ConstantTable.ReadInt32(267656)
        If bCheck Then ProtectedSelfHolder040.Invoke(txtAddress, InstanceHolder095.Call(TextConverter.Invoke(txtAddress), StringTable2.GetString(130359), sContact))
        ProtectedSelfHolder040.Invoke(txtTaxId, DayHolder.Call("", RecordStore.Product.TaxId))
#End Region

#Region "Customer"
        ' frm holds the invoice-detail form so the customer fields below read from one reference
        ' instead of walking ReportContext each time.
        frm = ReportContext.ActiveDocument.InvoiceDetail
        ProtectedSelfHolder040.Invoke(txtCustomerName, SelfHolder042.Call(Holder045.Invoke(frm.txtCustomerName)))
        ' The customer name is written twice: once to txtCustomerName and once, through a
        ' late-bound setter, to txtCustomerNameCopy. The copy's visibility is decided further down
        ' by chkShowCopyName.
        LateBoundTextSetter.Invoke(txtCustomerNameCopy, SelfHolder042.Call(Holder045.Invoke(frm.txtCustomerName)))
        ProtectedSelfHolder040.Invoke(txtNote, SelfHolder042.Call(Holder045.Invoke(frm.txtNote)))
        ' The branch box is cleared explicitly when the check fails. Because the header formats
        ' again for each page, this stops an earlier value from staying on screen.
        bCheck = SlotHolder078.Call(PloverHolder.Invoke(frm.txtCustomerBranch), ConstantTable.ReadInt32(267660), ConstantTable.ReadInt32(267664) <> 0)
        If bCheck Then
            ProtectedSelfHolder040.Invoke(txtCustomerBranch, SelfHolder042.Call(Holder045.Invoke(frm.txtCustomerBranch)))
        Else
            ProtectedSelfHolder040.Invoke(txtCustomerBranch, "")
        End If
        ProtectedSelfHolder040.Invoke(txtAddress1, DayHolder.Call("", SelfHolder042.Call(Holder045.Invoke(frm.txtAddress1))))
        ProtectedSelfHolder040.Invoke(txtAddress2, DayHolder.Call("", SelfHolder042.Call(Holder045.Invoke(frm.txtAddress2))))
        ProtectedSelfHolder040.Invoke(txtAddress3, DayHolder.Call("", Holder045.Invoke(frm.txtAddressLine3)))
        ' txtAddress4 is set from the full address field only when the first address line passes
        ' the check. With no else branch, the box otherwise keeps its previous text.
        bCheck = SlotHolder078.Call(PloverHolder.Invoke(frm.txtAddress1), ConstantTable.ReadInt32(267668), ConstantTable.ReadInt32(267672) <> 0)
        If bCheck Then ProtectedSelfHolder040.Invoke(txtAddress4, Holder045.Invoke(frm.txtAddress))
        ProtectedSelfHolder040.Invoke(txtCustomerTaxId, DayHolder.Call("", Holder045.Invoke(frm.txtTaxNo)))
        ProtectedSelfHolder040.Invoke(txtCustomerPhone, DayHolder.Call("", Holder045.Invoke(frm.txtPhone)))
        ' The document date takes the picker value, converts it to text and back to a date, then
        ' formats it with a DateFormat read from ConstantTable. The due date below skips the text
        ' round trip and formats the picker value directly.
        ProtectedSelfHolder040.Invoke(txtDocDate, DayHolder.Call("", InstanceHolder093.Call(ValueToDateConverter.Invoke(SelfHolder042.Call(DateTextConverter.Invoke(InstanceHolder115.Invoke(frm.dtpDocDate)))), CType(ConstantTable.ReadInt32(267676), DateFormat))))
        ProtectedSelfHolder040.Invoke(txtDueDate, DayHolder.Call("", InstanceHolder093.Call(InstanceHolder115.Invoke(frm.dtpDueDate), CType(ConstantTable.ReadInt32(267680), DateFormat))))
        ProtectedSelfHolder040.Invoke(txtRemark, DayHolder.Call("", Holder045.Invoke(frm.txtRemark)))

        ' Each display checkbox sets visibility from one of two stored flags. For the dates, the
        ' value box and its label are switched together so a label is not shown without its value.
        bCheck = BoolConverter.Invoke(frm.chkShowCopyName)
        If bCheck Then
            Holder009.Invoke(txtCustomerNameCopy, ConstantTable.ReadInt32(267684) <> 0)
        Else
            Holder009.Invoke(txtCustomerNameCopy, ConstantTable.ReadInt32(267688) <> 0)
        End If

        bCheck = BoolConverter.Invoke(frm.chkShowDocDate)
        If bCheck Then
            Holder009.Invoke(txtDocDate, ConstantTable.ReadInt32(267692) <> 0)
            Holder009.Invoke(lblDocDate, ConstantTable.ReadInt32(267696) <> 0)
        Else
            Holder009.Invoke(txtDocDate, ConstantTable.ReadInt32(267700) <> 0)
            Holder009.Invoke(lblDocDate, ConstantTable.ReadInt32(267704) <> 0)
        End If

        bCheck = BoolConverter.Invoke(frm.chkShowDueDate)
        If bCheck Then
            Holder009.Invoke(txtDueDate, ConstantTable.ReadInt32(267708) <> 0)
            Holder009.Invoke(lblDueDate, ConstantTable.ReadInt32(267712) <> 0)
        Else
            Holder009.Invoke(txtDueDate, ConstantTable.ReadInt32(267716) <> 0)
            Holder009.Invoke(lblDueDate, ConstantTable.ReadInt32(267720) <> 0)
        End If

        frm = InvoiceDetailFormHolder.Form
#End Region

    End Sub

#End Region

End Class
