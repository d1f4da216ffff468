' Fills the page header of this ActiveReports report each time the header band formats, pulling
' its values from the invoice detail form at ReportContext.ActiveDocument.frmInvoiceDetail, from
' RecordStore.Product and from the _reportKey field. The tax-receipt checkbox and the model combo
' pick one of six heading layouts for the product title, description and code. The handler then
' sets the receipt title and picks the logo, and builds the company name and a multi-part address.
' Last it copies client, reference and date values from the form and sets which labels show. The
' contact line and web line must be built before the address that consumes them, and the address
' text must be set before the web line is appended to it.
Imports Support

Partial Public Class arReceiptTaxA406
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Method"


    ''' <summary>
    ''' Runs on every Format of PageHeaderBand, so every control it writes is set again on each
    ''' page; a control this handler writes only on some paths keeps whatever an earlier pass or the
    ''' designer left in it. The two Boolean locals are reused for unrelated tests throughout, so
    ''' each value matters only until the next assignment.
    ''' </summary>
    Private Sub OnPageHeaderFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeaderBand.Format
        Dim contactLine, webLine As String
        Dim parts As String()
        Dim f As frmInvoiceDetail
        ' The checkbox result is mapped to 1 or 0 and compared with an integer from
        ' ResourceReader, so which of the two Select blocks runs depends on that stored integer,
        ' not on the checkbox alone.
        Dim g As Boolean = If(BoolConverter.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.chkTaxReceipt), 1, 0) = ResourceReader.ReadInt32(264052)
        Dim i As Boolean

        'Selon module
        If g Then
            'Designation
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.cboModel) - ResourceReader.ReadInt32(264056)
                ' The case number is the combo value from ReceiptHolder minus an offset read from
                ' ResourceReader. If ReceiptHolder returns the offset plus 3, case 3 runs. A value
                ' outside 0 to 5 matches no case, and the title, description and code controls
                ' keep their previous contents. Every case passes the same font name (string
                ' 295511) to FontFactory, and only the size and style values read per case differ.
                Case 0
                    TextSetter.Invoke(txtPrestationTitleProduct, StringTable2.GetString(62000))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264060), CType(ResourceReader.ReadInt32(264064), FontStyle)))
                    TextSetter.Invoke(txtDescriptionProduct, "")
                    ' The code control only ever gets one of two strings: 326111 in cases 1 and 2,
                    ' and 326249 in cases 0, 3, 4 and 5. The same split holds in the second Select
                    ' block.
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326249))
                    ' The single read at this key goes through InstanceHolder108 before reaching
                    ' ReportControlHeightSetter; every case except 2 follows this pattern with its
                    ' own key.
                    ReportControlHeightSetter.Invoke(txtPrestationTitleProduct, InstanceHolder108.Call(ResourceReader.ReadSingle(264068)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264072), DataDynamics.ActiveReports.VerticalTextAlignment))

                Case 1
                    TextSetter.Invoke(txtPrestationTitleProduct, StringTable2.GetString(328012))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264076), CType(ResourceReader.ReadInt32(264080), FontStyle)))
                    TextSetter.Invoke(txtDescriptionProduct, "")
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326111))
                    ReportControlHeightSetter.Invoke(txtPrestationTitleProduct, InstanceHolder108.Call(ResourceReader.ReadSingle(264084)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264088), DataDynamics.ActiveReports.VerticalTextAlignment))

                ' Case 2 is the only case that fills txtDescriptionProduct and the only one that
                ' skips the ReportControlHeightSetter call. Whatever that call sets on the title keeps the
                ' value it had before this event.
                Case 2
                    TextSetter.Invoke(txtPrestationTitleProduct, StringTable2.GetString(62108))
                    TextSetter.Invoke(txtDescriptionProduct, StringTable2.GetString(324404))
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326111))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264092), CType(ResourceReader.ReadInt32(264096), FontStyle)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264100), DataDynamics.ActiveReports.VerticalTextAlignment))

                ' Cases 3 to 5 set the font after the texts, unlike cases 0 and 1, which set it
                ' right after the title. Because each call targets its own control, the order has
                ' no effect on the result.
                Case 3
                    TextSetter.Invoke(txtPrestationTitleProduct, StringTable2.GetString(62131))
                    TextSetter.Invoke(txtDescriptionProduct, "")
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326249))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264104), CType(ResourceReader.ReadInt32(264108), FontStyle)))
                    ReportControlHeightSetter.Invoke(txtPrestationTitleProduct, InstanceHolder108.Call(ResourceReader.ReadSingle(264112)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264116), DataDynamics.ActiveReports.VerticalTextAlignment))

                Case 4
                    TextSetter.Invoke(txtPrestationTitleProduct, StringTable2.GetString(328075))
                    TextSetter.Invoke(txtDescriptionProduct, "")
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326249))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264120), CType(ResourceReader.ReadInt32(264124), FontStyle)))
                    ReportControlHeightSetter.Invoke(txtPrestationTitleProduct, InstanceHolder108.Call(ResourceReader.ReadSingle(264128)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264132), DataDynamics.ActiveReports.VerticalTextAlignment))

                Case 5
                    TextSetter.Invoke(txtPrestationTitleProduct, StringTable2.GetString(325796))
                    TextSetter.Invoke(txtDescriptionProduct, "")
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326249))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264136), CType(ResourceReader.ReadInt32(264140), FontStyle)))
                    ReportControlHeightSetter.Invoke(txtPrestationTitleProduct, InstanceHolder108.Call(ResourceReader.ReadSingle(264144)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264148), DataDynamics.ActiveReports.VerticalTextAlignment))

            End Select
        Else

            'Designation
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.cboModel) - ResourceReader.ReadInt32(264152)
                ' This block subtracts its own offset (key 264152) rather than reusing the first
                ' block's, so the same combo value can land on a different case here. Cases 0, 1,
                ' 3, 4 and 5 take the title from the form's txtDesignation through Holder045 and
                ' SelfHolder042 instead of a fixed string. Only case 2 matches its counterpart in
                ' the first block exactly.
                Case 0
                    TextSetter.Invoke(txtPrestationTitleProduct, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDesignation)))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264156), CType(ResourceReader.ReadInt32(264160), FontStyle)))
                    TextSetter.Invoke(txtDescriptionProduct, "")
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326249))
                    ReportControlHeightSetter.Invoke(txtPrestationTitleProduct, InstanceHolder108.Call(ResourceReader.ReadSingle(264164)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264168), DataDynamics.ActiveReports.VerticalTextAlignment))

                Case 1
                    TextSetter.Invoke(txtPrestationTitleProduct, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDesignation)))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264172), CType(ResourceReader.ReadInt32(264176), FontStyle)))
                    TextSetter.Invoke(txtDescriptionProduct, "")
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326111))
                    ReportControlHeightSetter.Invoke(txtPrestationTitleProduct, InstanceHolder108.Call(ResourceReader.ReadSingle(264180)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264184), DataDynamics.ActiveReports.VerticalTextAlignment))

                ' Identical in texts to case 2 of the first block; only the font and alignment
                ' keys differ. A change to one copy will not reach the other.
                Case 2
                    TextSetter.Invoke(txtPrestationTitleProduct, StringTable2.GetString(62108))
                    TextSetter.Invoke(txtDescriptionProduct, StringTable2.GetString(324404))
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326111))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264188), CType(ResourceReader.ReadInt32(264192), FontStyle)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264196), DataDynamics.ActiveReports.VerticalTextAlignment))

                Case 3
                    TextSetter.Invoke(txtPrestationTitleProduct, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDesignation)))
                    TextSetter.Invoke(txtDescriptionProduct, "")
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326249))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264200), CType(ResourceReader.ReadInt32(264204), FontStyle)))
                    ReportControlHeightSetter.Invoke(txtPrestationTitleProduct, InstanceHolder108.Call(ResourceReader.ReadSingle(264208)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264212), DataDynamics.ActiveReports.VerticalTextAlignment))

                Case 4
                    TextSetter.Invoke(txtPrestationTitleProduct, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDesignation)))
                    TextSetter.Invoke(txtDescriptionProduct, "")
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326249))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264216), CType(ResourceReader.ReadInt32(264220), FontStyle)))
                    ReportControlHeightSetter.Invoke(txtPrestationTitleProduct, InstanceHolder108.Call(ResourceReader.ReadSingle(264224)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264228), DataDynamics.ActiveReports.VerticalTextAlignment))

                Case 5
                    TextSetter.Invoke(txtPrestationTitleProduct, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDesignation)))
                    TextSetter.Invoke(txtDescriptionProduct, "")
                    TextSetter.Invoke(txtCodeProduct, StringTable2.GetString(326249))
                    Holder0452.Invoke(txtPrestationTitleProduct, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(264232), CType(ResourceReader.ReadInt32(264236), FontStyle)))
                    ReportControlHeightSetter.Invoke(txtPrestationTitleProduct, InstanceHolder108.Call(ResourceReader.ReadSingle(264240)))
                    Holder017.Invoke(txtPrestationTitleProduct, CType(ResourceReader.ReadInt32(264244), DataDynamics.ActiveReports.VerticalTextAlignment))

            End Select

        End If

        ' The reference label is touched only when this comparison holds, and nothing here resets
        ' it otherwise, so its visibility can carry over from a previous pass.
        g = SlotHolder106.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtReference), "", ResourceReader.ReadInt32(264248) <> 0) = ResourceReader.ReadInt32(264252)
        If g Then Holder009.Invoke(lblReference, ResourceReader.ReadInt32(264256) <> 0)

        ' VB's comparison operators bind tighter than And, so this reads as (_reportKey test) And
        ' (trimmed-title test). And does not short-circuit, so the title is read and trimmed even
        ' when the key test fails. The untrimmed txtTitle is what gets copied when the test
        ' passes.
        g = _reportKey = ResourceReader.ReadInt32(264260) And If(SlotHolder106.Call(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtTitle)), "", ResourceReader.ReadInt32(264264) <> 0) = ResourceReader.ReadInt32(264268), 1, 0) = ResourceReader.ReadInt32(264272)
        If g Then
            TextSetter.Invoke(txtReceiptTitle, Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtTitle))
        Else
            ' Reached only when the first title test fails; it tests _reportKey against a second
            ' stored value together with the trimmed txtTitleAlt. If neither test passes,
            ' txtReceiptTitle is left unchanged.
            g = If(_reportKey = ResourceReader.ReadInt32(264276), 1, 0) = ResourceReader.ReadInt32(264280) And If(SlotHolder106.Call(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtTitleAlt)), "", ResourceReader.ReadInt32(264284) <> 0) = ResourceReader.ReadInt32(264288), 1, 0) = ResourceReader.ReadInt32(264292)
            If g Then TextSetter.Invoke(txtReceiptTitle, Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtTitleAlt))
        End If

        ' The product logo path is built by DayHolder from DatabaseModule.MessageText and
        ' RecordStore.Product.LogoFile, and is rebuilt at each use rather than stored. Changing
        ' the base or file name means editing every DayHolder call.
        g = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFile))
        If g Then
            ' The product logo is used only when SlotHolder115 accepts its path and chkPrintLogo
            ' is set. This is the only branch that calls PictureZoomSetter and the only one that
            ' leaves the four company text controls unadjusted.
            i = BoolConverter.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.chkPrintLogo)
            If i Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(264296) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' Fallback order: first the file named by string 295691 under the same base, then
                ' LogoImageHolder.LogoImage. Both fallbacks finish with RouteHolder instead of
                ' PictureZoomSetter.
                i = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If i Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(264300) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(264304) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' Each of the four company text controls gets its own ResourceReader value through
                ' InstanceHolder108. These calls run after either fallback image is chosen.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Call(ResourceReader.ReadSingle(264308)))
                InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Call(ResourceReader.ReadSingle(264312)))
                InstanceHolder126.Invoke(txtCompanyContact, InstanceHolder108.Call(ResourceReader.ReadSingle(264316)))
                InstanceHolder126.Invoke(txtCompanyId, InstanceHolder108.Call(ResourceReader.ReadSingle(264320)))
            End If
        Else
            i = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If i Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(264324) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(264328) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Call(ResourceReader.ReadSingle(264332)))
            InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Call(ResourceReader.ReadSingle(264336)))
            InstanceHolder126.Invoke(txtCompanyContact, InstanceHolder108.Call(ResourceReader.ReadSingle(264340)))
            InstanceHolder126.Invoke(txtCompanyId, InstanceHolder108.Call(ResourceReader.ReadSingle(264344)))
        End If

        ' When the legal form passes the SlotHolder106 test, the company name is built from an
        ' array whose length and slot indexes all come from ResourceReader. The slots hold an
        ' empty string, the name, string 344, the legal form and string 24774, and SharedHolder031
        ' joins them. Otherwise only the name is used.
        i = If(SlotHolder106.Call(RecordStore.Product.LegalForm, "", ResourceReader.ReadInt32(264348) <> 0) = ResourceReader.ReadInt32(264352), 1, 0) = ResourceReader.ReadInt32(264356)
        If i Then
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(264360))
            parts(ResourceReader.ReadInt32(264364)) = ""
            parts(ResourceReader.ReadInt32(264368)) = SelfHolder042.Call(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(264372)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(264376)) = RecordStore.Product.LegalForm
            parts(ResourceReader.ReadInt32(264380)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(txtCompanyName, SharedHolder031.Call(parts))
        Else
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Call("", SelfHolder042.Call(RecordStore.Product.CompanyName)))
        End If

        ' Starts empty, so when neither phone nor fax qualifies, the address still gets an empty
        ' last part instead of a stale value.
        contactLine = String.Empty
        ' Phone and fax are each tested with SlotHolder106. Both present gives both labels, then
        ' phone only, then fax only. The international branch uses labels 295710, 295725 and
        ' 295746, and the domestic branch uses 295765, 295780 and 295797. The fax-only label
        ' differs from the fax label used when both are present.
        i = If(RecordStore.Product.IsInternational, 1, 0) = ResourceReader.ReadInt32(264384)
        If i Then
            g = If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(264388) <> 0) = ResourceReader.ReadInt32(264392), 1, 0) = ResourceReader.ReadInt32(264396) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(264400) <> 0) = ResourceReader.ReadInt32(264404), 1, 0) = ResourceReader.ReadInt32(264408)
            If g Then
                contactLine = SharedHolder138.Call(StringTable2.GetString(295710), RecordStore.Product.Phone, StringTable2.GetString(295725), RecordStore.Product.Fax)
            Else
                ' Each test of the chain is reached only when the ones before it fail, so at most
                ' one assignment to contactLine runs.
                i = If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(264412) <> 0) = ResourceReader.ReadInt32(264416), 1, 0) = ResourceReader.ReadInt32(264420) And SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(264424) <> 0) = ResourceReader.ReadInt32(264428)
                If i Then
                    contactLine = DayHolder.Call(StringTable2.GetString(295710), RecordStore.Product.Phone)
                Else
                    i = SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(264432) <> 0) = ResourceReader.ReadInt32(264436) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(264440) <> 0) = ResourceReader.ReadInt32(264444), 1, 0) = ResourceReader.ReadInt32(264448)
                    If i Then contactLine = DayHolder.Call(StringTable2.GetString(295746), RecordStore.Product.Fax)
                End If
            End If
        Else
            i = If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(264452) <> 0) = ResourceReader.ReadInt32(264456), 1, 0) = ResourceReader.ReadInt32(264460) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(264464) <> 0) = ResourceReader.ReadInt32(264468), 1, 0) = ResourceReader.ReadInt32(264472)
            If i Then
                contactLine = SharedHolder138.Call(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Fax)
            Else
                i = If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(264476) <> 0) = ResourceReader.ReadInt32(264480), 1, 0) = ResourceReader.ReadInt32(264484) And SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(264488) <> 0) = ResourceReader.ReadInt32(264492)
                If i Then
                    contactLine = DayHolder.Call(StringTable2.GetString(295765), RecordStore.Product.Phone)
                Else
                    i = SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(264496) <> 0) = ResourceReader.ReadInt32(264500) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(264504) <> 0) = ResourceReader.ReadInt32(264508), 1, 0) = ResourceReader.ReadInt32(264512)
                    If i Then contactLine = DayHolder.Call(StringTable2.GetString(295797), RecordStore.Product.Fax)
                End If
            End If
        End If

        ' Same three-way pattern as the contact line: email and website joined by separator
        ' 130359, email alone, or website alone. It has no international variant and no leading
        ' label, since the first argument is empty. It stays empty when neither field qualifies.
        webLine = String.Empty
        i = If(SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(264516) <> 0) = ResourceReader.ReadInt32(264520), 1, 0) = ResourceReader.ReadInt32(264524) And If(SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(264528) <> 0) = ResourceReader.ReadInt32(264532), 1, 0) = ResourceReader.ReadInt32(264536)
        If i Then
            webLine = SharedHolder138.Call("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.Website)
        Else
            i = If(SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(264540) <> 0) = ResourceReader.ReadInt32(264544), 1, 0) = ResourceReader.ReadInt32(264548) And SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(264552) <> 0) = ResourceReader.ReadInt32(264556)
            If i Then
                webLine = DayHolder.Call("", RecordStore.Product.Email)
            Else
                i = SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(264560) <> 0) = ResourceReader.ReadInt32(264564) And If(SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(264568) <> 0) = ResourceReader.ReadInt32(264572), 1, 0) = ResourceReader.ReadInt32(264576)
                If i Then webLine = DayHolder.Call("", RecordStore.Product.Website)
            End If
        End If

        ' Address layout depends on the international flag and, inside it, on a city test against
        ' string 109006. The city-test branch uses separators 69591 and 69588, the other
        ' international branch uses 69574 and 69581, and the domestic branch uses 69588
        ' throughout. Every layout ends with separator 130359 followed by contactLine.
        i = If(RecordStore.Product.IsInternational, 1, 0) = ResourceReader.ReadInt32(264580)
        If i Then
            g = SlotHolder106.Call(SelfHolder042.Call(RecordStore.Product.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(264584) <> 0) = ResourceReader.ReadInt32(264588)
            If g Then
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(264592))
                parts(ResourceReader.ReadInt32(264596)) = ""
                ' The raw Address is used here and in the domestic branch, while the other
                ' international branch passes it through SelfHolder042 first.
                parts(ResourceReader.ReadInt32(264600)) = RecordStore.Product.Address
                parts(ResourceReader.ReadInt32(264604)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(264608)) = SelfHolder042.Call(RecordStore.Product.ZipCode)
                parts(ResourceReader.ReadInt32(264612)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(264616)) = SelfHolder042.Call(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(264620)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(264624)) = SelfHolder042.Call(RecordStore.Product.Country)
                parts(ResourceReader.ReadInt32(264628)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(264632)) = contactLine
                ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(parts))
            Else
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(264636))
                parts(ResourceReader.ReadInt32(264640)) = ""
                parts(ResourceReader.ReadInt32(264644)) = SelfHolder042.Call(RecordStore.Product.Address)
                parts(ResourceReader.ReadInt32(264648)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(264652)) = SelfHolder042.Call(RecordStore.Product.ZipCode)
                parts(ResourceReader.ReadInt32(264656)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(264660)) = SelfHolder042.Call(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(264664)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(264668)) = SelfHolder042.Call(RecordStore.Product.Country)
                parts(ResourceReader.ReadInt32(264672)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(264676)) = contactLine
                ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(parts))
            End If
        Else
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(264680))
            parts(ResourceReader.ReadInt32(264684)) = ""
            parts(ResourceReader.ReadInt32(264688)) = RecordStore.Product.Address
            parts(ResourceReader.ReadInt32(264692)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(264696)) = SelfHolder042.Call(RecordStore.Product.ZipCode)
            parts(ResourceReader.ReadInt32(264700)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(264704)) = SelfHolder042.Call(RecordStore.Product.City)
            parts(ResourceReader.ReadInt32(264708)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(264712)) = SelfHolder042.Call(RecordStore.Product.Country)
            parts(ResourceReader.ReadInt32(264716)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(264720)) = contactLine
            ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(parts))
        End If

        ' This runs after txtAddress has been set above, because TextConverter reads the address
        ' text back and InstanceHolder095 appends separator 130359 and webLine to it. Or does not
        ' short-circuit, so both fields are always tested. If both tests fail, the address ends
        ' with the contact line.
        i = If(SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(264724) <> 0) = ResourceReader.ReadInt32(264728), 1, 0) = ResourceReader.ReadInt32(264732) Or If(SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(264736) <> 0) = ResourceReader.ReadInt32(264740), 1, 0) = ResourceReader.ReadInt32(264744)
        If i Then ProtectedSelfHolder040.Invoke(txtAddress, InstanceHolder095.Call(TextConverter.Invoke(txtAddress), StringTable2.GetString(130359), webLine))
        ProtectedSelfHolder040.Invoke(txtCompanyId, DayHolder.Call("", RecordStore.Product.RegistrationNumber))

        ' The detail form is held in a local here, so the client fields below read through one
        ' reference instead of repeating the ReportContext chain.
        f = ReportContext.ActiveDocument.frmInvoiceDetail
        ProtectedSelfHolder040.Invoke(txtClientName, SelfHolder042.Call(Holder045.Invoke(f.txtClientName)))
        ' The client name goes to two controls through different setters: ProtectedSelfHolder040
        ' for the text box and LateBoundTextSetter for the label.
        LateBoundTextSetter.Invoke(lblClientName, SelfHolder042.Call(Holder045.Invoke(f.txtClientName)))
        ProtectedSelfHolder040.Invoke(txtReferenceValue, SelfHolder042.Call(Holder045.Invoke(f.txtReference)))
        ' The civility combo is copied only when the SlotHolder078 test on its PloverHolder value
        ' passes. Otherwise the field is set to an empty string, so a value from an earlier pass
        ' cannot remain.
        i = SlotHolder078.Call(PloverHolder.Invoke(f.cboCivility), ResourceReader.ReadInt32(264748), ResourceReader.ReadInt32(264752) <> 0)
        If i Then
            ProtectedSelfHolder040.Invoke(txtCivility, SelfHolder042.Call(Holder045.Invoke(f.cboCivility)))
        Else
            ProtectedSelfHolder040.Invoke(txtCivility, "")
        End If
        ProtectedSelfHolder040.Invoke(txtClientAddress, DayHolder.Call("", SelfHolder042.Call(Holder045.Invoke(f.txtClientAddress))))
        ProtectedSelfHolder040.Invoke(txtClientAddress2, DayHolder.Call("", SelfHolder042.Call(Holder045.Invoke(f.txtClientAddress2))))
        ProtectedSelfHolder040.Invoke(txtClientZipCode, DayHolder.Call("", Holder045.Invoke(f.txtClientZipCode)))
        ' This test reads txtClientAddress, but the value copied comes from the form's txtAddress.
        ' There is no else branch, so txtAddressOther keeps its previous text when the test fails.
        i = SlotHolder078.Call(PloverHolder.Invoke(f.txtClientAddress), ResourceReader.ReadInt32(264756), ResourceReader.ReadInt32(264760) <> 0)
        If i Then ProtectedSelfHolder040.Invoke(txtAddressOther, Holder045.Invoke(f.txtAddress))
        ProtectedSelfHolder040.Invoke(txtClientCity, DayHolder.Call("", Holder045.Invoke(f.txtClientCity)))
        ProtectedSelfHolder040.Invoke(txtClientCountry, DayHolder.Call("", Holder045.Invoke(f.txtClientCountry)))
        ' The payment date goes through DateTextConverter, SelfHolder042 and ValueToDateConverter
        ' before InstanceHolder093 formats it. The receipt date on the next line is passed
        ' straight from InstanceHolder115. Each uses its own DateFormat value from ResourceReader.
        ProtectedSelfHolder040.Invoke(txtPaymentDate, DayHolder.Call("", InstanceHolder093.Call(ValueToDateConverter.Invoke(SelfHolder042.Call(DateTextConverter.Invoke(InstanceHolder115.Invoke(f.dtpPaymentDate)))), CType(ResourceReader.ReadInt32(264764), DateFormat))))
        ProtectedSelfHolder040.Invoke(txtReceiptDate, DayHolder.Call("", InstanceHolder093.Call(InstanceHolder115.Invoke(f.dtpReceiptDate), CType(ResourceReader.ReadInt32(264768), DateFormat))))
        ProtectedSelfHolder040.Invoke(txtAmountInWords, DayHolder.Call("", Holder045.Invoke(f.txtAmountInWords)))

        ' Each visibility toggle below sets its controls in both branches, so none of them carries
        ' state from an earlier pass. The shown and hidden values come from ResourceReader, not
        ' from literal True or False.
        i = BoolConverter.Invoke(f.chkShowClientName)
        If i Then
            Holder009.Invoke(lblClientName, ResourceReader.ReadInt32(264772) <> 0)
        Else
            Holder009.Invoke(lblClientName, ResourceReader.ReadInt32(264776) <> 0)
        End If

        ' The payment date value and its label are switched together from one checkbox so that a
        ' label is never left without its value.
        i = BoolConverter.Invoke(f.chkShowPaymentDate)
        If i Then
            Holder009.Invoke(txtPaymentDate, ResourceReader.ReadInt32(264780) <> 0)
            Holder009.Invoke(lblPaymentDate, ResourceReader.ReadInt32(264784) <> 0)
        Else
            Holder009.Invoke(txtPaymentDate, ResourceReader.ReadInt32(264788) <> 0)
            Holder009.Invoke(lblPaymentDate, ResourceReader.ReadInt32(264792) <> 0)
        End If

        ' Same pairing as the payment date: chkShowReceiptDate drives both txtReceiptDate and
        ' lblReceiptDate through Holder009.
        i = BoolConverter.Invoke(f.chkShowReceiptDate)
        If i Then
            Holder009.Invoke(txtReceiptDate, ResourceReader.ReadInt32(264796) <> 0)
            Holder009.Invoke(lblReceiptDate, ResourceReader.ReadInt32(264800) <> 0)
        Else
            Holder009.Invoke(txtReceiptDate, ResourceReader.ReadInt32(264804) <> 0)
            Holder009.Invoke(lblReceiptDate, ResourceReader.ReadInt32(264808) <> 0)
        End If

        f = InvoiceDetailFormHolder.Form

    End Sub

#End Region
End Class
