' Fills the receipt page header each time ActiveReports formats PageHeader1, reading the open
' invoice form through ReportContext.ActiveDocument.InvoiceForm and company settings from
' RecordStore.Product. One handler runs in a fixed order: title and subtitle from the document
' type, the customer name, the logo and header text boxes, the company name, and then phone and
' web strings that are built first and later spliced into the address text. Nearly every flag,
' index and comparison value is read from ResourceReader at a fixed offset, and every label comes
' from StringTable2, so the behaviour lies in the branching rather than in literal values. A
' control that a branch does not write keeps whatever it held before, which matters because the
' page header is formatted again for each page.
Imports Support

Partial Public Class arReceiptA408
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on every Format of PageHeader1, so every write below is repeated per page, and any
    ''' control skipped by a branch keeps the value left by the previous page or by the designer.
    ''' </summary>
    Private Sub FormatReceiptDetail(sender As Object, e As EventArgs) Handles PageHeader1.Format
        Dim phoneText As String
        Dim webText As String
        ' The parts array is reused: it first builds the company name and then one of three
        ' address layouts, each time being replaced by a fresh array sized from a stored count.
        Dim parts As String()
        Dim detailForm As frmInvoiceDetail
        ' The small-format checkbox is turned into 1 or 0 and compared with a stored number, and
        ' the result picks which of the two title tables below applies.
        Dim condition As Boolean = (If(BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceForm.chkSmallFormat), 1, 0) = ResourceReader.ReadInt32(211476))
        If condition Then
            ' The document-type combo value minus a stored offset gives a zero-based case, so a
            ' value equal to the offset plus 2 lands on Case 2. Values outside 0 through 8 match
            ' no Case, and then lblTitle and lblSubTitle are left unchanged.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceForm.cboDocumentType) - ResourceReader.ReadInt32(211480)
                Case 0
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61895))
                    TextSetter.Invoke(lblSubTitle, StringTable2.GetString(324327))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61924))
                    TextSetter.Invoke(lblSubTitle, StringTable2.GetString(324342))
                Case 2
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61947))
                    ' Only Case 2 also replaces the fonts of both labels, using one family string
                    ' with separately stored size and style values. No other branch in this
                    ' handler writes these fonts.
                    Holder0452.Invoke(lblTitle, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(211484), CType(ResourceReader.ReadInt32(211488), FontStyle)))
                    TextSetter.Invoke(lblSubTitle, StringTable2.GetString(324365))
                    Holder0452.Invoke(lblSubTitle, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(211492), CType(ResourceReader.ReadInt32(211496), FontStyle)))
                Case 3
                    ' Cases 3, 4, 6, 7 and 8 set only the title, so lblSubTitle keeps its previous
                    ' text for those document types.
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62000))
                Case 4
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62047))
                Case 5
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62108))
                    TextSetter.Invoke(lblSubTitle, StringTable2.GetString(324404))
                Case 6
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62131))
                Case 7
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62176))
                Case 8
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325796))
            End Select
        Else
            ' This branch subtracts its own stored offset. Cases 0 and 1 reuse the same
            ' StringTable2 titles as the small-format branch, case 5 takes a different fixed
            ' string, and every other case copies the text typed in txtDocumentTitle through
            ' SelfHolder042. lblSubTitle is never written here.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceForm.cboDocumentType) - ResourceReader.ReadInt32(211500)
                Case 0
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61895))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61924))
                Case 2
                    TextSetter.Invoke(lblTitle, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtDocumentTitle)))
                Case 3
                    TextSetter.Invoke(lblTitle, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtDocumentTitle)))
                Case 4
                    TextSetter.Invoke(lblTitle, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtDocumentTitle)))
                Case 5
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325741))
                Case 6
                    TextSetter.Invoke(lblTitle, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtDocumentTitle)))
                Case 7
                    TextSetter.Invoke(lblTitle, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtDocumentTitle)))
                Case 8
                    TextSetter.Invoke(lblTitle, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtDocumentTitle)))
            End Select
        End If

        ' The reference text box is tested through SlotHolder106 against an empty string with a
        ' stored flag, and the result is compared with a stored number.
        condition = (SlotHolder106.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtReference), "", ResourceReader.ReadInt32(211504) <> 0) = ResourceReader.ReadInt32(211508))
        ' Holder009 is called for lblReference only when the test holds; otherwise nothing is
        ' written and the label keeps its prior state.
        If condition Then Holder009.Invoke(lblReference, ResourceReader.ReadInt32(211512) <> 0)

        ' The first source is txtCustomerName, used when _lookupKey equals one stored value and
        ' the trimmed name passes the SlotHolder106 test. Only the test uses the SpaceTrimmer
        ' result, and the untrimmed text is what gets copied.
        condition = (_lookupKey = ResourceReader.ReadInt32(211516)) And (If(SlotHolder106.Run(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtCustomerName)), "", ResourceReader.ReadInt32(211520) <> 0) = ResourceReader.ReadInt32(211524), 1, 0) = ResourceReader.ReadInt32(211528))
        If condition Then
            TextSetter.Invoke(txtCustomer, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtCustomerName))
        Else
            ' The fallback uses txtAccountName under a second comparison of _lookupKey. If neither
            ' test holds, txtCustomer is not written at all.
            condition = (If(_lookupKey = ResourceReader.ReadInt32(211532), 1, 0) = ResourceReader.ReadInt32(211536)) And (If(SlotHolder106.Run(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtAccountName)), "", ResourceReader.ReadInt32(211540) <> 0) = ResourceReader.ReadInt32(211544), 1, 0) = ResourceReader.ReadInt32(211548))
            If condition Then TextSetter.Invoke(txtCustomer, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtAccountName))
        End If

        ' The logo path is built by DayHolder.Run from DatabaseModule.MessageText and the product
        ' LogoFile, and SlotHolder115 tests it before the show-logo checkbox is consulted.
        condition = SlotHolder115.Run(DayHolder.Run(DatabaseModule.MessageText, RecordStore.Product.LogoFile))
        Dim condition2 As Boolean
        If condition Then
            condition2 = BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceForm.chkShowLogo)
            If condition2 Then
                ' The product logo is the only path that calls PictureZoomSetter, and it also
                ' skips the four text-box calls made on the fallback paths.
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Run(DayHolder.Run(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(211552) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' When the logo file passes but show-logo is off, a second path built from a fixed
                ' StringTable2 name is tried, and LogoImageHolder.LogoImage is the last resort.
                ' Both of these routes call RouteHolder instead of PictureZoomSetter.
                condition2 = SlotHolder115.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If condition2 Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(211556) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(211560) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' Each of the four header text boxes gets its own stored Single through
                ' InstanceHolder108, and this happens only when the product logo was not shown.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Run(ResourceReader.ReadSingle(211564)))
                InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Run(ResourceReader.ReadSingle(211568)))
                InstanceHolder126.Invoke(txtContact, InstanceHolder108.Run(ResourceReader.ReadSingle(211572)))
                InstanceHolder126.Invoke(txtLegalInfo, InstanceHolder108.Run(ResourceReader.ReadSingle(211576)))
            End If
        Else
            ' This repeats the fallback above for the case where the LogoFile path fails, with
            ' separate stored offsets for the Holder009 flags and the four Single values.
            condition2 = SlotHolder115.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If condition2 Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(211580) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(211584) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Run(ResourceReader.ReadSingle(211588)))
            InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Run(ResourceReader.ReadSingle(211592)))
            InstanceHolder126.Invoke(txtContact, InstanceHolder108.Run(ResourceReader.ReadSingle(211596)))
            InstanceHolder126.Invoke(txtLegalInfo, InstanceHolder108.Run(ResourceReader.ReadSingle(211600)))
        End If

        ' ShortName is tested the same way as the other text fields. When the test holds, the
        ' company line is assembled from pieces; otherwise only the company name is written.
        condition2 = (If(SlotHolder106.Run(RecordStore.Product.ShortName, "", ResourceReader.ReadInt32(211604) <> 0) = ResourceReader.ReadInt32(211608), 1, 0) = ResourceReader.ReadInt32(211612))
        If condition2 Then
            Dim companyBox As DataDynamics.ActiveReports.TextBox = txtCompanyName
            ' Five slots are filled: an empty lead, the company name through SelfHolder042, a
            ' fixed string, ShortName and a closing fixed string. SharedHolder031 then receives
            ' the whole array.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(211616))
            parts(ResourceReader.ReadInt32(211620)) = ""
            parts(ResourceReader.ReadInt32(211624)) = SelfHolder042.Run(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(211628)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(211632)) = RecordStore.Product.ShortName
            parts(ResourceReader.ReadInt32(211636)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(companyBox, SharedHolder031.Run(parts))
        Else
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Run("", SelfHolder042.Run(RecordStore.Product.CompanyName)))
        End If

        ' phoneText must be complete before the address arrays below read it, which is why it is
        ' computed here and not inside the address branches.
        phoneText = String.Empty
        ' ShowLabels selects the label strings: 295710, 295725 and 295746 when it matches the
        ' stored value, and 295765, 295780 and 295797 otherwise. Both sides run the same three-way
        ' test.
        condition2 = (If(RecordStore.Product.ShowLabels, 1, 0) = ResourceReader.ReadInt32(211640))
        If condition2 Then
            ' Three tests combine the SlotHolder106 results for Phone and Fax. The first builds
            ' text from both values with two labels, the second uses Phone alone, and the third
            ' uses Fax alone. When none holds, phoneText stays String.Empty.
            condition = (If(SlotHolder106.Run(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(211644) <> 0) = ResourceReader.ReadInt32(211648), 1, 0) = ResourceReader.ReadInt32(211652)) And (If(SlotHolder106.Run(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(211656) <> 0) = ResourceReader.ReadInt32(211660), 1, 0) = ResourceReader.ReadInt32(211664))
            If condition Then
                phoneText = SharedHolder138.Run(StringTable2.GetString(295710), RecordStore.Product.Phone, StringTable2.GetString(295725), RecordStore.Product.Fax)
            Else
                condition2 = (If(SlotHolder106.Run(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(211668) <> 0) = ResourceReader.ReadInt32(211672), 1, 0) = ResourceReader.ReadInt32(211676)) And (SlotHolder106.Run(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(211680) <> 0) = ResourceReader.ReadInt32(211684))
                If condition2 Then
                    phoneText = DayHolder.Run(StringTable2.GetString(295710), RecordStore.Product.Phone)
                Else
                    condition2 = (SlotHolder106.Run(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(211688) <> 0) = ResourceReader.ReadInt32(211692)) And (If(SlotHolder106.Run(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(211696) <> 0) = ResourceReader.ReadInt32(211700), 1, 0) = ResourceReader.ReadInt32(211704))
                    ' The Fax-only label is a separate string, not the one used before Fax in the
                    ' combined form.
                    If condition2 Then phoneText = DayHolder.Run(StringTable2.GetString(295746), RecordStore.Product.Fax)
                End If
            End If
        Else
            condition2 = (If(SlotHolder106.Run(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(211708) <> 0) = ResourceReader.ReadInt32(211712), 1, 0) = ResourceReader.ReadInt32(211716)) And (If(SlotHolder106.Run(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(211720) <> 0) = ResourceReader.ReadInt32(211724), 1, 0) = ResourceReader.ReadInt32(211728))
            If condition2 Then
                phoneText = SharedHolder138.Run(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Fax)
            Else
                condition2 = (If(SlotHolder106.Run(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(211732) <> 0) = ResourceReader.ReadInt32(211736), 1, 0) = ResourceReader.ReadInt32(211740)) And (SlotHolder106.Run(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(211744) <> 0) = ResourceReader.ReadInt32(211748))
                If condition2 Then
                    phoneText = DayHolder.Run(StringTable2.GetString(295765), RecordStore.Product.Phone)
                Else
                    condition2 = (SlotHolder106.Run(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(211752) <> 0) = ResourceReader.ReadInt32(211756)) And (If(SlotHolder106.Run(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(211760) <> 0) = ResourceReader.ReadInt32(211764), 1, 0) = ResourceReader.ReadInt32(211768))
                    If condition2 Then phoneText = DayHolder.Run(StringTable2.GetString(295797), RecordStore.Product.Fax)
                End If
            End If
        End If

        ' webText follows the same three-way pattern on Email and Website but passes no label, and
        ' it is likewise left as String.Empty when no test holds.
        webText = String.Empty
        condition2 = (If(SlotHolder106.Run(RecordStore.Product.Email, "", ResourceReader.ReadInt32(211772) <> 0) = ResourceReader.ReadInt32(211776), 1, 0) = ResourceReader.ReadInt32(211780)) And (If(SlotHolder106.Run(RecordStore.Product.Website, "", ResourceReader.ReadInt32(211784) <> 0) = ResourceReader.ReadInt32(211788), 1, 0) = ResourceReader.ReadInt32(211792))
        If condition2 Then
            ' Email and Website are joined with string 130359 between them, the same string that
            ' later separates the address from the phone and web parts.
            webText = SharedHolder138.Run("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.Website)
        Else
            condition2 = (If(SlotHolder106.Run(RecordStore.Product.Email, "", ResourceReader.ReadInt32(211796) <> 0) = ResourceReader.ReadInt32(211800), 1, 0) = ResourceReader.ReadInt32(211804)) And (SlotHolder106.Run(RecordStore.Product.Website, "", ResourceReader.ReadInt32(211808) <> 0) = ResourceReader.ReadInt32(211812))
            If condition2 Then
                webText = DayHolder.Run("", RecordStore.Product.Email)
            Else
                condition2 = (SlotHolder106.Run(RecordStore.Product.Email, "", ResourceReader.ReadInt32(211816) <> 0) = ResourceReader.ReadInt32(211820)) And (If(SlotHolder106.Run(RecordStore.Product.Website, "", ResourceReader.ReadInt32(211824) <> 0) = ResourceReader.ReadInt32(211828), 1, 0) = ResourceReader.ReadInt32(211832))
                If condition2 Then webText = DayHolder.Run("", RecordStore.Product.Website)
            End If
        End If

        ' The address layout depends on ShowLabels and, under labels, on whether the postal code
        ' passed through SelfHolder042 matches string 109006 under the SlotHolder106 test.
        condition2 = (If(RecordStore.Product.ShowLabels, 1, 0) = ResourceReader.ReadInt32(211836))
        If condition2 Then
            condition = (SlotHolder106.Run(SelfHolder042.Run(RecordStore.Product.PostalCode), StringTable2.GetString(109006), ResourceReader.ReadInt32(211840) <> 0) = ResourceReader.ReadInt32(211844))
            If condition Then
                Dim addressBox As DataDynamics.ActiveReports.TextBox = txtAddress
                ' Slots hold an empty lead, street, separator, city, separator, postal code,
                ' separator, country, string 130359 and phoneText. In this branch the three inner
                ' separators are 69591, 69588 and 69588, and Street is used raw.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(211848))
                parts(ResourceReader.ReadInt32(211852)) = ""
                parts(ResourceReader.ReadInt32(211856)) = RecordStore.Product.Street
                parts(ResourceReader.ReadInt32(211860)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(211864)) = SelfHolder042.Run(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(211868)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(211872)) = SelfHolder042.Run(RecordStore.Product.PostalCode)
                parts(ResourceReader.ReadInt32(211876)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(211880)) = SelfHolder042.Run(RecordStore.Product.Country)
                parts(ResourceReader.ReadInt32(211884)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(211888)) = phoneText
                ProtectedSelfHolder040.Invoke(addressBox, SharedHolder031.Run(parts))
            Else
                ' This layout differs from the one above only in passing Street through
                ' SelfHolder042 and in using separators 69574, 69581 and 69588.
                Dim addressBox As DataDynamics.ActiveReports.TextBox = txtAddress
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(211892))
                parts(ResourceReader.ReadInt32(211896)) = ""
                parts(ResourceReader.ReadInt32(211900)) = SelfHolder042.Run(RecordStore.Product.Street)
                parts(ResourceReader.ReadInt32(211904)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(211908)) = SelfHolder042.Run(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(211912)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(211916)) = SelfHolder042.Run(RecordStore.Product.PostalCode)
                parts(ResourceReader.ReadInt32(211920)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(211924)) = SelfHolder042.Run(RecordStore.Product.Country)
                parts(ResourceReader.ReadInt32(211928)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(211932)) = phoneText
                ProtectedSelfHolder040.Invoke(addressBox, SharedHolder031.Run(parts))
            End If
        Else
            ' Without labels, the same slot order uses 69588 for all three inner separators, and
            ' Street is used raw.
            Dim addressBox As DataDynamics.ActiveReports.TextBox = txtAddress
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(211936))
            parts(ResourceReader.ReadInt32(211940)) = ""
            parts(ResourceReader.ReadInt32(211944)) = RecordStore.Product.Street
            parts(ResourceReader.ReadInt32(211948)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(211952)) = SelfHolder042.Run(RecordStore.Product.City)
            parts(ResourceReader.ReadInt32(211956)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(211960)) = SelfHolder042.Run(RecordStore.Product.PostalCode)
            parts(ResourceReader.ReadInt32(211964)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(211968)) = SelfHolder042.Run(RecordStore.Product.Country)
            parts(ResourceReader.ReadInt32(211972)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(211976)) = phoneText
            ProtectedSelfHolder040.Invoke(addressBox, SharedHolder031.Run(parts))
        End If

        ' This is true when either the Email or the Website test holds, which matches the cases in
        ' which webText was given a value above.
        condition2 = (If(SlotHolder106.Run(RecordStore.Product.Email, "", ResourceReader.ReadInt32(211980) <> 0) = ResourceReader.ReadInt32(211984), 1, 0) = ResourceReader.ReadInt32(211988)) Or (If(SlotHolder106.Run(RecordStore.Product.Website, "", ResourceReader.ReadInt32(211992) <> 0) = ResourceReader.ReadInt32(211996), 1, 0) = ResourceReader.ReadInt32(212000))
        ' The current txtAddress text is read back through TextConverter, so this line must follow
        ' the address assignment. The web text is appended after string 130359, and when the test
        ' fails the address gets no web part.
        If condition2 Then ProtectedSelfHolder040.Invoke(txtAddress, InstanceHolder095.Run(TextConverter.Invoke(txtAddress), StringTable2.GetString(130359), webText))
        ' The legal notice overwrites txtLegalInfo after that box was earlier passed a stored
        ' Single in the logo section.
        ProtectedSelfHolder040.Invoke(txtLegalInfo, DayHolder.Run("", RecordStore.Product.LegalNotice))

        ' detailForm holds the invoice form so that the client fields below read from one
        ' reference.
        detailForm = ReportContext.ActiveDocument.InvoiceForm
        ProtectedSelfHolder040.Invoke(txtClientName, SelfHolder042.Run(Holder045.Invoke(detailForm.txtClientName)))
        ' The same client-name text goes into both the txtClientName box and the lblClientName
        ' label.
        LateBoundTextSetter.Invoke(lblClientName, SelfHolder042.Run(Holder045.Invoke(detailForm.txtClientName)))
        ProtectedSelfHolder040.Invoke(txtReferenceNumber, SelfHolder042.Run(Holder045.Invoke(detailForm.txtReference)))
        ' The payment-mode combo is tested through PloverHolder against a stored value and flag.
        ' On failure the box is explicitly set to an empty string, so no text from a previous page
        ' is left behind.
        condition2 = SlotHolder078.Run(PloverHolder.Invoke(detailForm.cboPaymentMode), ResourceReader.ReadInt32(212004), ResourceReader.ReadInt32(212008) <> 0)
        If condition2 Then
            ProtectedSelfHolder040.Invoke(txtPaymentMode, SelfHolder042.Run(Holder045.Invoke(detailForm.cboPaymentMode)))
        Else
            ProtectedSelfHolder040.Invoke(txtPaymentMode, "")
        End If
        ' The address and city are passed through SelfHolder042, while the phone, tax ID,
        ' registration and notes go to DayHolder without it.
        ProtectedSelfHolder040.Invoke(txtClientAddress, DayHolder.Run("", SelfHolder042.Run(Holder045.Invoke(detailForm._customerAddressTextBox))))
        ProtectedSelfHolder040.Invoke(txtClientCity, DayHolder.Run("", SelfHolder042.Run(Holder045.Invoke(detailForm._customerAmphurTextBox))))
        ProtectedSelfHolder040.Invoke(txtClientPhone, DayHolder.Run("", Holder045.Invoke(detailForm.txtPhone)))
        ' The test reads _customerAddressTextBox but the value copied is _addressTextBox. With no else,
        ' txtDeliveryAddress keeps its earlier text whenever the test fails.
        condition2 = SlotHolder078.Run(PloverHolder.Invoke(detailForm._customerAddressTextBox), ResourceReader.ReadInt32(212012), ResourceReader.ReadInt32(212016) <> 0)
        If condition2 Then ProtectedSelfHolder040.Invoke(txtDeliveryAddress, Holder045.Invoke(detailForm.txtAddress))
        ProtectedSelfHolder040.Invoke(txtClientTaxId, DayHolder.Run("", Holder045.Invoke(detailForm.txtTaxId)))
        ProtectedSelfHolder040.Invoke(txtClientRegistration, DayHolder.Run("", Holder045.Invoke(detailForm.txtRegistration)))
        ' The due date passes through DateTextConverter, SelfHolder042 and ValueToDateConverter
        ' before formatting, while the delivery date is formatted straight from its picker.
        ' Each format is a stored number cast to DateFormat.
        ProtectedSelfHolder040.Invoke(txtDueDate, DayHolder.Run("", InstanceHolder093.Run(ValueToDateConverter.Invoke(SelfHolder042.Run(DateTextConverter.Invoke(InstanceHolder115.Invoke(detailForm.dtpDueDate)))), CType(ResourceReader.ReadInt32(212020), DateFormat))))
        ProtectedSelfHolder040.Invoke(txtDeliveryDate, DayHolder.Run("", InstanceHolder093.Run(InstanceHolder115.Invoke(detailForm.dtpDeliveryDate), CType(ResourceReader.ReadInt32(212024), DateFormat))))
        ProtectedSelfHolder040.Invoke(txtNotes, DayHolder.Run("", Holder045.Invoke(detailForm.txtNotes)))

        ' Each checkbox chooses between two stored flags for its controls. Because both branches
        ' call Holder009, these controls are written on every format, unlike lblReference.
        condition2 = BoolConverter.Invoke(detailForm.chkShowClientName)
        If condition2 Then
            Holder009.Invoke(lblClientName, ResourceReader.ReadInt32(212028) <> 0)
        Else
            Holder009.Invoke(lblClientName, ResourceReader.ReadInt32(212032) <> 0)
        End If

        ' The due-date text box and its label always receive their flags together, each from its
        ' own stored offset.
        condition2 = BoolConverter.Invoke(detailForm.chkShowDueDate)
        If condition2 Then
            Holder009.Invoke(txtDueDate, ResourceReader.ReadInt32(212036) <> 0)
            Holder009.Invoke(lblDueDate, ResourceReader.ReadInt32(212040) <> 0)
        Else
            Holder009.Invoke(txtDueDate, ResourceReader.ReadInt32(212044) <> 0)
            Holder009.Invoke(lblDueDate, ResourceReader.ReadInt32(212048) <> 0)
        End If

        ' The delivery-date pair follows the same pattern with its own four offsets.
        condition2 = BoolConverter.Invoke(detailForm.chkShowDeliveryDate)
        If condition2 Then
            Holder009.Invoke(txtDeliveryDate, ResourceReader.ReadInt32(212052) <> 0)
            Holder009.Invoke(lblDeliveryDate, ResourceReader.ReadInt32(212056) <> 0)
        Else
            Holder009.Invoke(txtDeliveryDate, ResourceReader.ReadInt32(212060) <> 0)
            Holder009.Invoke(lblDeliveryDate, ResourceReader.ReadInt32(212064) <> 0)
        End If

        detailForm = InvoiceDetailFormHolder.Form
    End Sub

End Class
