' Fills the receipt's page header each time ActiveReports formats PageHeaderSection. Entry values
' come from ReportContext.ActiveDocument.CurrentForm and company data from RecordStore.Defaults.
' FillReceiptFields runs top to bottom in this order: document title, rectified label, customer
' name, logo and company block, then the document's own fields and the visibility of the number
' and date boxes. The company block depends on that order. phoneText and mailText are built first,
' the address is assembled with phoneText, and mailText is then appended by reading the address
' box back. Test constants, array sizes and slot indices all come from ResourceReader, and fixed
' texts come from StringTable2, so the branches taken depend on those stored values.
Imports Support

Partial Public Class arReceiptTaxA410
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on every format of PageHeaderSection, so the header is rebuilt each time from the
    ''' current form and defaults. A control that no branch touches in a given pass keeps whatever
    ''' value it held before.
    ''' </summary>
    Private Sub FillReceiptFields(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeaderSection.Format
        Dim phoneText, mailText As String
        Dim parts As String()
        Dim invoiceForm As frmInvoiceDetail
        ' The credit-note checkbox is turned into 1 or 0 and compared with a stored integer. The
        ' result chooses which title table below is used and which offset is subtracted from the
        ' receipt type.
        Dim condition As Boolean = If(BoolConverter.Invoke(ReportContext.ActiveDocument.CurrentForm.chkIsCreditNote), 1, 0) = ResourceReader.ReadInt32(277324)
        If condition Then
            ' The receipt type minus the offset from ReadInt32(277328) picks the case, so a type
            ' three above the offset lands on Case 3. A difference outside 0 to 8 matches no case,
            ' and txtDocumentTitle keeps its previous text.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.CurrentForm.cboReceiptType) - ResourceReader.ReadInt32(277328)
                Case 0
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(325544))
                Case 1
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(325593))
                Case 2
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(325644))
                Case 3
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(62000))
                Case 4
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(62047))
                Case 5
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(325741))
                Case 6
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(62131))
                Case 7
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(62176))
                Case 8
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(325796))
            End Select
        Else
            ' This table has the same layout, but the offset comes from ReadInt32(277332). Cases
            ' 3, 4, 6, 7 and 8 show the form's txtCustomTitle through SelfHolder042 instead of a
            ' fixed string, while Cases 0, 1, 2 and 5 use the same strings as the other table.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.CurrentForm.cboReceiptType) - ResourceReader.ReadInt32(277332)
                Case 0
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(325544))
                Case 1
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(325593))
                Case 2
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(325644))
                Case 3
                    TextSetter.Invoke(txtDocumentTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtCustomTitle)))
                Case 4
                    TextSetter.Invoke(txtDocumentTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtCustomTitle)))
                Case 5
                    TextSetter.Invoke(txtDocumentTitle, StringTable2.GetString(325741))
                Case 6
                    TextSetter.Invoke(txtDocumentTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtCustomTitle)))
                Case 7
                    TextSetter.Invoke(txtDocumentTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtCustomTitle)))
                Case 8
                    TextSetter.Invoke(txtDocumentTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtCustomTitle)))
            End Select
        End If

        ' The rectified text is passed with an empty string to SlotHolder106. Holder009 is called
        ' on lblRectified only when the result equals the stored value; otherwise the label is
        ' left as it was.
        condition = SlotHolder106.Apply(Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtRectified), "", ResourceReader.ReadInt32(277336) <> 0) = ResourceReader.ReadInt32(277340)
        If condition Then Holder009.Invoke(lblRectified, ResourceReader.ReadInt32(277344) <> 0)

        ' VB's And does not short-circuit, so the trimmed customer name is tested even when
        ' _reportKey fails its comparison. When both parts hold, the customer name is printed
        ' untrimmed.
        condition = _reportKey = ResourceReader.ReadInt32(277348) And If(SlotHolder106.Apply(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtCustomerName)), "", ResourceReader.ReadInt32(277352) <> 0) = ResourceReader.ReadInt32(277356), 1, 0) = ResourceReader.ReadInt32(277360)
        If condition Then
            TextSetter.Invoke(txtCustomerName, Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtCustomerName))
        Else
            ' Reached only when the customer-name test fails. A second _reportKey comparison and a
            ' test on the trimmed trade name decide whether the trade name is printed instead. If
            ' neither test holds, txtCustomerName is not set in this pass.
            condition = If(_reportKey = ResourceReader.ReadInt32(277364), 1, 0) = ResourceReader.ReadInt32(277368) And If(SlotHolder106.Apply(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtTradeName)), "", ResourceReader.ReadInt32(277372) <> 0) = ResourceReader.ReadInt32(277376), 1, 0) = ResourceReader.ReadInt32(277380)
            If condition Then TextSetter.Invoke(txtCustomerName, Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtTradeName))
        End If

        ' The logo path is DatabaseModule.MessageText joined by DayHolder with the configured logo
        ' file name. SlotHolder115 decides from that path whether the configured-logo branch is
        ' tried at all.
        condition = SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile))
        Dim check As Boolean
        If condition Then
            check = BoolConverter.Invoke(ReportContext.ActiveDocument.CurrentForm.chkShowLogo)
            If check Then
                ' Only this branch calls PictureZoomSetter and skips the InstanceHolder126 calls
                ' further down. The name, address, data and tax id boxes therefore keep their
                ' current settings whenever the configured logo is shown.
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile)))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(277384) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' This fallback applies when chkShowLogo is not set. The file named by string
                ' 295691 next to DatabaseModule.MessageText is used if SlotHolder115 accepts it;
                ' otherwise the built-in LogoImageHolder.LogoImage is used. Both ways end with
                ' RouteHolder rather than PictureZoomSetter.
                check = SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If check Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(277388) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(277392) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' After a fallback image, each of the four company boxes gets an InstanceHolder108
                ' value made from a stored single. The same four calls appear in the outer Else
                ' with other offsets, so both sets must be changed together.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Apply(ResourceReader.ReadSingle(277396)))
                InstanceHolder126.Invoke(txtCompanyAddress, InstanceHolder108.Apply(ResourceReader.ReadSingle(277400)))
                InstanceHolder126.Invoke(lblCompanyData, InstanceHolder108.Apply(ResourceReader.ReadSingle(277404)))
                InstanceHolder126.Invoke(txtCompanyTaxId, InstanceHolder108.Apply(ResourceReader.ReadSingle(277408)))
            End If
        Else
            ' This is the same fallback as in the branch above, used when SlotHolder115 rejects
            ' the configured logo path. chkShowLogo is not read on this path.
            check = SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If check Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(277412) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(277416) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Apply(ResourceReader.ReadSingle(277420)))
            InstanceHolder126.Invoke(txtCompanyAddress, InstanceHolder108.Apply(ResourceReader.ReadSingle(277424)))
            InstanceHolder126.Invoke(lblCompanyData, InstanceHolder108.Apply(ResourceReader.ReadSingle(277428)))
            InstanceHolder126.Invoke(txtCompanyTaxId, InstanceHolder108.Apply(ResourceReader.ReadSingle(277432)))
        End If

        ' When the trade-name test passes, txtCompanyName gets the joined parts: company name and
        ' trade name, with fixed strings 344 and 24774 around the trade name. Otherwise it gets
        ' the company name alone.
        check = If(SlotHolder106.Apply(RecordStore.Defaults.TradeName, "", ResourceReader.ReadInt32(277436) <> 0) = ResourceReader.ReadInt32(277440), 1, 0) = ResourceReader.ReadInt32(277444)
        If check Then
            Dim companyNameBox As DataDynamics.ActiveReports.TextBox = txtCompanyName
            ' The array size and every slot index come from ResourceReader. Each of the five
            ' indices assigned here must fall inside that size, or an IndexOutOfRangeException is
            ' raised.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(277448))
            parts(ResourceReader.ReadInt32(277452)) = ""
            parts(ResourceReader.ReadInt32(277456)) = SelfHolder042.Apply(RecordStore.Defaults.CompanyName)
            parts(ResourceReader.ReadInt32(277460)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(277464)) = RecordStore.Defaults.TradeName
            parts(ResourceReader.ReadInt32(277468)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(companyNameBox, SharedHolder031.Apply(parts))
        Else
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Apply("", SelfHolder042.Apply(RecordStore.Defaults.CompanyName)))
        End If

        ' phoneText stays String.Empty when none of the three tests in the chosen branch holds. It
        ' becomes the last part of every address variant below, so it has to be computed before
        ' the address.
        phoneText = String.Empty
        ' AltAddressFormat chooses between two label sets: strings 295710, 295725 and 295746, or
        ' 295765, 295780 and 295797. In each set, the first test builds the text from phone and
        ' fax with two labels, the second from the phone alone, and the third from the fax alone.
        check = If(RecordStore.Defaults.AltAddressFormat, 1, 0) = ResourceReader.ReadInt32(277472)
        If check Then
            ' Both phone and fax are tested through If(…, 1, 0) here. The next two tests drop that
            ' wrapper for the fax and then for the phone, and that difference is what separates
            ' the three cases.
            condition = If(SlotHolder106.Apply(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(277476) <> 0) = ResourceReader.ReadInt32(277480), 1, 0) = ResourceReader.ReadInt32(277484) And If(SlotHolder106.Apply(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(277488) <> 0) = ResourceReader.ReadInt32(277492), 1, 0) = ResourceReader.ReadInt32(277496)
            If condition Then
                phoneText = SharedHolder138.Apply(StringTable2.GetString(295710), RecordStore.Defaults.Phone, StringTable2.GetString(295725), RecordStore.Defaults.Fax)
            Else
                check = If(SlotHolder106.Apply(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(277500) <> 0) = ResourceReader.ReadInt32(277504), 1, 0) = ResourceReader.ReadInt32(277508) And SlotHolder106.Apply(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(277512) <> 0) = ResourceReader.ReadInt32(277516)
                If check Then
                    phoneText = DayHolder.Apply(StringTable2.GetString(295710), RecordStore.Defaults.Phone)
                Else
                    check = SlotHolder106.Apply(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(277520) <> 0) = ResourceReader.ReadInt32(277524) And If(SlotHolder106.Apply(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(277528) <> 0) = ResourceReader.ReadInt32(277532), 1, 0) = ResourceReader.ReadInt32(277536)
                    If check Then phoneText = DayHolder.Apply(StringTable2.GetString(295746), RecordStore.Defaults.Fax)
                End If
            End If
        Else
            check = If(SlotHolder106.Apply(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(277540) <> 0) = ResourceReader.ReadInt32(277544), 1, 0) = ResourceReader.ReadInt32(277548) And If(SlotHolder106.Apply(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(277552) <> 0) = ResourceReader.ReadInt32(277556), 1, 0) = ResourceReader.ReadInt32(277560)
            If check Then
                phoneText = SharedHolder138.Apply(StringTable2.GetString(295765), RecordStore.Defaults.Phone, StringTable2.GetString(295780), RecordStore.Defaults.Fax)
            Else
                check = If(SlotHolder106.Apply(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(277564) <> 0) = ResourceReader.ReadInt32(277568), 1, 0) = ResourceReader.ReadInt32(277572) And SlotHolder106.Apply(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(277576) <> 0) = ResourceReader.ReadInt32(277580)
                If check Then
                    phoneText = DayHolder.Apply(StringTable2.GetString(295765), RecordStore.Defaults.Phone)
                Else
                    check = SlotHolder106.Apply(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(277584) <> 0) = ResourceReader.ReadInt32(277588) And If(SlotHolder106.Apply(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(277592) <> 0) = ResourceReader.ReadInt32(277596), 1, 0) = ResourceReader.ReadInt32(277600)
                    If check Then phoneText = DayHolder.Apply(StringTable2.GetString(295797), RecordStore.Defaults.Fax)
                End If
            End If
        End If

        ' Email and website follow the same three-way scheme with no label strings. The result is
        ' both joined with separator 130359, the email alone, the website alone, or String.Empty
        ' if no test holds.
        mailText = String.Empty
        check = If(SlotHolder106.Apply(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(277604) <> 0) = ResourceReader.ReadInt32(277608), 1, 0) = ResourceReader.ReadInt32(277612) And If(SlotHolder106.Apply(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(277616) <> 0) = ResourceReader.ReadInt32(277620), 1, 0) = ResourceReader.ReadInt32(277624)
        If check Then
            mailText = SharedHolder138.Apply("", RecordStore.Defaults.Email, StringTable2.GetString(130359), RecordStore.Defaults.Website)
        Else
            check = If(SlotHolder106.Apply(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(277628) <> 0) = ResourceReader.ReadInt32(277632), 1, 0) = ResourceReader.ReadInt32(277636) And SlotHolder106.Apply(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(277640) <> 0) = ResourceReader.ReadInt32(277644)
            If check Then
                mailText = DayHolder.Apply("", RecordStore.Defaults.Email)
            Else
                check = SlotHolder106.Apply(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(277648) <> 0) = ResourceReader.ReadInt32(277652) And If(SlotHolder106.Apply(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(277656) <> 0) = ResourceReader.ReadInt32(277660), 1, 0) = ResourceReader.ReadInt32(277664)
                If check Then mailText = DayHolder.Apply("", RecordStore.Defaults.Website)
            End If
        End If

        ' The address is assembled in a parts array and joined by SharedHolder031. The three
        ' variants differ only in their separator strings and in whether Address passes through
        ' SelfHolder042. All three end with separator 130359 followed by phoneText.
        check = If(RecordStore.Defaults.AltAddressFormat, 1, 0) = ResourceReader.ReadInt32(277668)
        If check Then
            ' Within the alternate format, the town (passed through SelfHolder042) is compared
            ' with string 109006, and the result picks between two separator layouts.
            condition = SlotHolder106.Apply(SelfHolder042.Apply(RecordStore.Defaults.Town), StringTable2.GetString(109006), ResourceReader.ReadInt32(277672) <> 0) = ResourceReader.ReadInt32(277676)
            If condition Then
                Dim addressBox As DataDynamics.ActiveReports.TextBox = txtCompanyAddress
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(277680))
                parts(ResourceReader.ReadInt32(277684)) = ""
                parts(ResourceReader.ReadInt32(277688)) = RecordStore.Defaults.Address
                parts(ResourceReader.ReadInt32(277692)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(277696)) = SelfHolder042.Apply(RecordStore.Defaults.PostalCode)
                parts(ResourceReader.ReadInt32(277700)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(277704)) = SelfHolder042.Apply(RecordStore.Defaults.Town)
                parts(ResourceReader.ReadInt32(277708)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(277712)) = SelfHolder042.Apply(RecordStore.Defaults.Province)
                parts(ResourceReader.ReadInt32(277716)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(277720)) = phoneText
                ProtectedSelfHolder040.Invoke(addressBox, SharedHolder031.Apply(parts))
            Else
                Dim addressBox As DataDynamics.ActiveReports.TextBox = txtCompanyAddress
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(277724))
                parts(ResourceReader.ReadInt32(277728)) = ""
                parts(ResourceReader.ReadInt32(277732)) = SelfHolder042.Apply(RecordStore.Defaults.Address)
                parts(ResourceReader.ReadInt32(277736)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(277740)) = SelfHolder042.Apply(RecordStore.Defaults.PostalCode)
                parts(ResourceReader.ReadInt32(277744)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(277748)) = SelfHolder042.Apply(RecordStore.Defaults.Town)
                parts(ResourceReader.ReadInt32(277752)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(277756)) = SelfHolder042.Apply(RecordStore.Defaults.Province)
                parts(ResourceReader.ReadInt32(277760)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(277764)) = phoneText
                ProtectedSelfHolder040.Invoke(addressBox, SharedHolder031.Apply(parts))
            End If
        Else
            ' In the default layout, string 69588 separates address, postal code, town and
            ' province, and Address is used without SelfHolder042.
            Dim addressBox As DataDynamics.ActiveReports.TextBox = txtCompanyAddress
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(277768))
            parts(ResourceReader.ReadInt32(277772)) = ""
            parts(ResourceReader.ReadInt32(277776)) = RecordStore.Defaults.Address
            parts(ResourceReader.ReadInt32(277780)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(277784)) = SelfHolder042.Apply(RecordStore.Defaults.PostalCode)
            parts(ResourceReader.ReadInt32(277788)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(277792)) = SelfHolder042.Apply(RecordStore.Defaults.Town)
            parts(ResourceReader.ReadInt32(277796)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(277800)) = SelfHolder042.Apply(RecordStore.Defaults.Province)
            parts(ResourceReader.ReadInt32(277804)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(277808)) = phoneText
            ProtectedSelfHolder040.Invoke(addressBox, SharedHolder031.Apply(parts))
        End If

        ' Or evaluates both tests. If either holds, mailText is appended by reading
        ' txtCompanyAddress back through TextConverter and adding separator 130359. This step must
        ' therefore follow the address assignment above, or it would append to stale text.
        check = If(SlotHolder106.Apply(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(277812) <> 0) = ResourceReader.ReadInt32(277816), 1, 0) = ResourceReader.ReadInt32(277820) Or If(SlotHolder106.Apply(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(277824) <> 0) = ResourceReader.ReadInt32(277828), 1, 0) = ResourceReader.ReadInt32(277832)
        If check Then ProtectedSelfHolder040.Invoke(txtCompanyAddress, InstanceHolder095.Apply(TextConverter.Invoke(txtCompanyAddress), StringTable2.GetString(130359), mailText))
        ' Only the tax id reaches txtCompanyTaxId; the phone and mail parts go into the address
        ' box instead.
        ProtectedSelfHolder040.Invoke(txtCompanyTaxId, DayHolder.Apply("", RecordStore.Defaults.TaxId))

        ' From here on, every value is read from this one form instance held in invoiceForm.
        invoiceForm = ReportContext.ActiveDocument.CurrentForm
        ProtectedSelfHolder040.Invoke(txtNumber, SelfHolder042.Apply(Holder045.Invoke(invoiceForm.txtNumber)))
        ' The same number text is written to barNumber through LateBoundTextSetter, so the box and
        ' barNumber show the same value on each header.
        LateBoundTextSetter.Invoke(barNumber, SelfHolder042.Apply(Holder045.Invoke(invoiceForm.txtNumber)))
        ProtectedSelfHolder040.Invoke(txtRectifiedNumber, SelfHolder042.Apply(Holder045.Invoke(invoiceForm.txtRectified)))
        ' The payment method is printed only if SlotHolder078 accepts the combo's PloverHolder
        ' value with the stored integer and flag. Otherwise the box is cleared to "", unlike
        ' txtConceptDetail below, which keeps its earlier text when its test fails.
        check = SlotHolder078.Apply(PloverHolder.Invoke(invoiceForm.cboPaymentMethod), ResourceReader.ReadInt32(277836), ResourceReader.ReadInt32(277840) <> 0)
        If check Then
            ProtectedSelfHolder040.Invoke(txtPaymentMethod, SelfHolder042.Apply(Holder045.Invoke(invoiceForm.cboPaymentMethod)))
        Else
            ProtectedSelfHolder040.Invoke(txtPaymentMethod, "")
        End If
        ProtectedSelfHolder040.Invoke(txtConcept, DayHolder.Apply("", SelfHolder042.Apply(Holder045.Invoke(invoiceForm.txtConcept))))
        ProtectedSelfHolder040.Invoke(txtAmount, DayHolder.Apply("", SelfHolder042.Apply(Holder045.Invoke(invoiceForm.txtAmount))))
        ProtectedSelfHolder040.Invoke(txtAmountText, DayHolder.Apply("", Holder045.Invoke(invoiceForm.lblAmountText)))
        check = SlotHolder078.Apply(PloverHolder.Invoke(invoiceForm.txtConcept), ResourceReader.ReadInt32(277844), ResourceReader.ReadInt32(277848) <> 0)
        If check Then ProtectedSelfHolder040.Invoke(txtConceptDetail, Holder045.Invoke(invoiceForm.txtConceptDetail))
        ProtectedSelfHolder040.Invoke(txtPayer, DayHolder.Apply("", Holder045.Invoke(invoiceForm.txtPayer)))
        ProtectedSelfHolder040.Invoke(txtPayerId, DayHolder.Apply("", Holder045.Invoke(invoiceForm.txtPayerId)))
        ' The due date is read as text, passed through SelfHolder042 and turned back into a date
        ' before InstanceHolder093 formats it with a stored integer. The issue date goes straight
        ' from InstanceHolder115 to InstanceHolder093.
        ProtectedSelfHolder040.Invoke(txtDueDate, DayHolder.Apply("", InstanceHolder093.Apply(ValueToDateConverter.Invoke(SelfHolder042.Apply(DateTextConverter.Invoke(InstanceHolder115.Invoke(invoiceForm.dtDueDate)))), ResourceReader.ReadInt32(277852))))
        ProtectedSelfHolder040.Invoke(txtIssueDate, DayHolder.Apply("", InstanceHolder093.Apply(InstanceHolder115.Invoke(invoiceForm.dtIssueDate), ResourceReader.ReadInt32(277856))))
        ProtectedSelfHolder040.Invoke(txtNotes, DayHolder.Apply("", Holder045.Invoke(invoiceForm.txtNotes)))

        ' Each of the three checkboxes picks one of two flags read from ResourceReader for
        ' Holder009. Each date box and its label get their own offsets, so each pair is set by two
        ' separate calls.
        check = BoolConverter.Invoke(invoiceForm.chkShowNumber)
        If check Then
            Holder009.Invoke(barNumber, ResourceReader.ReadInt32(277860) <> 0)
        Else
            Holder009.Invoke(barNumber, ResourceReader.ReadInt32(277864) <> 0)
        End If

        check = BoolConverter.Invoke(invoiceForm.chkShowDueDate)
        If check Then
            Holder009.Invoke(txtDueDate, ResourceReader.ReadInt32(277868) <> 0)
            Holder009.Invoke(lblDueDate, ResourceReader.ReadInt32(277872) <> 0)
        Else
            Holder009.Invoke(txtDueDate, ResourceReader.ReadInt32(277876) <> 0)
            Holder009.Invoke(lblDueDate, ResourceReader.ReadInt32(277880) <> 0)
        End If

        check = BoolConverter.Invoke(invoiceForm.chkShowIssueDate)
        If check Then
            Holder009.Invoke(txtIssueDate, ResourceReader.ReadInt32(277884) <> 0)
            Holder009.Invoke(lblIssueDate, ResourceReader.ReadInt32(277888) <> 0)
        Else
            Holder009.Invoke(txtIssueDate, ResourceReader.ReadInt32(277892) <> 0)
            Holder009.Invoke(lblIssueDate, ResourceReader.ReadInt32(277896) <> 0)
        End If

        invoiceForm = InvoiceDetailFormHolder.Form
    End Sub

End Class
