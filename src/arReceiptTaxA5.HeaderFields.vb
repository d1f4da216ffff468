' Fills the report's page header each time it is formatted, reading from the open invoice form
' (ReportContext.ActiveDocument.InvoiceDetail) and the company record (RecordStore.Product). The
' work runs in a fixed order inside one handler: title and font, the copy label chosen by
' _pageIndex, the logo with its fallbacks, company name, registration text, address, then the
' customer, date and narration fields. Most decisions compare either a Boolean turned into 1 or 0
' or a helper's result with integers and singles read from ResourceReader, and most fixed text
' comes from StringTable2 by number. Multi-part fields are built as string arrays whose size and
' slot indices also come from ResourceReader, and each array is passed whole to SharedHolder031.
' registrationText has to be settled before the address arrays are built, because it fills their
' final slot.
Imports Support

Partial Public Class arReceiptTaxA5
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs through the Handles clause whenever PageHeader raises Format, so every page header
    ''' rebuilds its controls from the current InvoiceDetail form and RecordStore.Product instead of
    ''' relying on values set once.
    ''' </summary>
    Private Sub FormatReceiptPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        ' customerCity and customerPin are read from the form and may be combined with label
        ' strings before they reach InstanceHolder095; registrationText feeds the address arrays.
        Dim registrationText, customerPin, customerCity As String
        Dim parts As String()
        Dim invoiceForm As frmInvoiceDetail
        ' If(..., 1, 0) turns the Boolean from BoolConverter into an integer so it can be matched
        ' against a stored number; the same pattern recurs throughout the method for every flag
        ' and check.
        Dim flag As Boolean = If(BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkTaxInvoice), 1, 0) = ResourceReader.ReadInt32(280992)
        If flag Then
            ' The selector is ReceiptHolder's result for cboInvoiceType minus a stored offset. A
            ' result outside 0 to 8 matches no Case, and then this method leaves lblTitle's text
            ' and font unchanged.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cboInvoiceType) - ResourceReader.ReadInt32(280996)
                Case 0
                    ' Each case pairs a title string with a font from FontFactory. The font name
                    ' argument, string 295511, is the same in every case, while size and style
                    ' come from that case's own pair of resource reads, so one case's look can be
                    ' changed without touching the others.
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61895))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281000), ResourceReader.ReadInt32(281004)))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61924))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281008), ResourceReader.ReadInt32(281012)))
                Case 2
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(287197))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281016), ResourceReader.ReadInt32(281020)))
                Case 3
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62000))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281024), ResourceReader.ReadInt32(281028)))
                Case 4
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62047))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281032), ResourceReader.ReadInt32(281036)))
                Case 5
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325741))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281040), ResourceReader.ReadInt32(281044)))
                Case 6
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62131))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281048), ResourceReader.ReadInt32(281052)))
                Case 7
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62176))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281056), ResourceReader.ReadInt32(281060)))
                Case 8
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62239))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281064), ResourceReader.ReadInt32(281068)))
            End Select
        Else
            ' The non-tax branch reads its offset from a separate resource entry, so a given combo
            ' position is matched against its own number here, independently of the tax branch.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cboInvoiceType) - ResourceReader.ReadInt32(281072)
                Case 0
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61895))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281076), ResourceReader.ReadInt32(281080)))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61924))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281084), ResourceReader.ReadInt32(281088)))
                Case 2
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(287197))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281092), ResourceReader.ReadInt32(281096)))
                Case 3
                    ' Cases 3, 4, 6, 7 and 8 take the title from _headerBillOneTextBox on the invoice
                    ' screen. Only cases 0, 1, 2 and 5 share the fixed strings used by the tax
                    ' branch.
                    TextSetter.Invoke(lblTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    ' Font size and style here come from this branch's own resource entries, not
                    ' from the ones the tax branch uses for the same case number.
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281100), ResourceReader.ReadInt32(281104)))
                Case 4
                    TextSetter.Invoke(lblTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281108), ResourceReader.ReadInt32(281112)))
                Case 5
                    ' Case 5 uses the same string 325741 as the tax branch, so a title change for
                    ' case 5 has to be made in both branches.
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325741))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281116), ResourceReader.ReadInt32(281120)))
                Case 6
                    TextSetter.Invoke(lblTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281124), ResourceReader.ReadInt32(281128)))
                Case 7
                    TextSetter.Invoke(lblTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281132), ResourceReader.ReadInt32(281136)))
                Case 8
                    TextSetter.Invoke(lblTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    Holder0452.Invoke(lblTitle, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(281140), ResourceReader.ReadInt32(281144)))
            End Select
        End If
        ' First-copy test: _pageIndex must equal a stored value, and SlotHolder106's result for
        ' the SpaceTrimmer-processed txtFirstCopyText compared with an empty string must match
        ' another stored value. VB's And does not short-circuit, so both sides are evaluated on
        ' every call.
        flag = _pageIndex = ResourceReader.ReadInt32(281148) And If(SlotHolder106.Call(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtFirstCopyText)), "", ResourceReader.ReadInt32(281152) <> 0) = ResourceReader.ReadInt32(281156), 1, 0) = ResourceReader.ReadInt32(281160)
        If flag Then
            ' lblCopy gets the untrimmed txtFirstCopyText, even though the trimmed form was used
            ' for the test. The second-copy test below runs only when this test fails.
            TextSetter.Invoke(lblCopy, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtFirstCopyText))
        Else
            ' The second-copy test uses its own stored page value. If neither test passes, this
            ' method leaves lblCopy as it was.
            flag = If(_pageIndex = ResourceReader.ReadInt32(281164), 1, 0) = ResourceReader.ReadInt32(281168) And If(SlotHolder106.Call(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtSecondCopyText)), "", ResourceReader.ReadInt32(281172) <> 0) = ResourceReader.ReadInt32(281176), 1, 0) = ResourceReader.ReadInt32(281180)
            If flag Then TextSetter.Invoke(lblCopy, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtSecondCopyText))
        End If
        ' flag is SlotHolder115's result for the string DayHolder builds from
        ' DatabaseModule.MessageText and Product.LogoFile. It chooses between the product-logo
        ' branch and the fallback branch below.
        flag = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFile))
        Dim check As Boolean
        If flag Then
            ' Even when the product file check passes, chkShowLogo still decides whether that file
            ' is shown or the same fallback as the outer Else is used.
            check = BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkShowLogo)
            If check Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                ' Holder009 receives a stored integer turned into a Boolean by <> 0. Every
                ' Holder009 and ControlVisibilitySetter call in this method gets its flag this
                ' way.
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(281184) <> 0)
                ' PictureZoomSetter is applied only to the product logo; both fallback images go
                ' through RouteHolder instead.
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' The first fallback tries the file named by string 295691, combined with
                ' MessageText the same way LogoFile was.
                check = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If check Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(281188) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    ' LogoImageHolder.LogoImage is used only when the file check for string 295691
                    ' fails as well.
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(281192) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' The four company text boxes get InstanceHolder108 results built from stored
                ' singles only on fallback paths. When the product logo is shown, these calls are
                ' skipped.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Call(ResourceReader.ReadSingle(281196)))
                InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Call(ResourceReader.ReadSingle(281200)))
                InstanceHolder126.Invoke(txtCompanyInfo, InstanceHolder108.Call(ResourceReader.ReadSingle(281204)))
                InstanceHolder126.Invoke(txtContact, InstanceHolder108.Call(ResourceReader.ReadSingle(281208)))
            End If
        Else
            ' This repeats the fallback used when chkShowLogo is off, with its own resource
            ' entries, so a change to the fallback logic has to be made in both places.
            check = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If check Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(281212) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(281216) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Call(ResourceReader.ReadSingle(281220)))
            InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Call(ResourceReader.ReadSingle(281224)))
            InstanceHolder126.Invoke(txtCompanyInfo, InstanceHolder108.Call(ResourceReader.ReadSingle(281228)))
            InstanceHolder126.Invoke(txtContact, InstanceHolder108.Call(ResourceReader.ReadSingle(281232)))
        End If
        ' check runs SlotHolder106 on Product.CompanySubtitle against an empty string. When it
        ' passes, the company name and subtitle are joined with fixed strings 344 and 24774.
        check = If(SlotHolder106.Call(RecordStore.Product.CompanySubtitle, "", ResourceReader.ReadInt32(281236) <> 0) = ResourceReader.ReadInt32(281240), 1, 0) = ResourceReader.ReadInt32(281244)
        If check Then
            ' The array size and every index are read from ResourceReader, so the stored values
            ' decide the final slot order, not the order of these assignments. SharedHolder031
            ' receives the whole array.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(281248))
            parts(ResourceReader.ReadInt32(281252)) = ""
            parts(ResourceReader.ReadInt32(281256)) = SelfHolder042.Call(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(281260)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(281264)) = RecordStore.Product.CompanySubtitle
            parts(ResourceReader.ReadInt32(281268)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(txtCompanyName, SharedHolder031.Call(parts))
        Else
            ' Without a subtitle, only the company name goes into txtCompanyName: it passes
            ' through SelfHolder042 and is then given to DayHolder together with an empty string.
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Call("", SelfHolder042.Call(RecordStore.Product.CompanyName)))
        End If
        ' registrationText starts empty, so when none of the registration and licence tests below
        ' pass, the address arrays get an empty final slot.
        registrationText = String.Empty
        ' ShowLabels chooses between two label sets: 295710, 295725 and 295746, or 295765, 295780
        ' and 295797. Within each set, three combinations of tests on RegistrationNo and LicenseNo
        ' are tried in order, and the first that passes decides which numbers are used.
        check = If(RecordStore.Product.ShowLabels, 1, 0) = ResourceReader.ReadInt32(281272)
        If check Then
            flag = If(SlotHolder106.Call(RecordStore.Product.RegistrationNo, "", ResourceReader.ReadInt32(281276) <> 0) = ResourceReader.ReadInt32(281280), 1, 0) = ResourceReader.ReadInt32(281284) And If(SlotHolder106.Call(RecordStore.Product.LicenseNo, "", ResourceReader.ReadInt32(281288) <> 0) = ResourceReader.ReadInt32(281292), 1, 0) = ResourceReader.ReadInt32(281296)
            If flag Then
                ' SharedHolder138 receives label, number, label, number, so both values appear in
                ' the text with their own labels.
                registrationText = SharedHolder138.Call(StringTable2.GetString(295710), RecordStore.Product.RegistrationNo, StringTable2.GetString(295725), RecordStore.Product.LicenseNo)
            Else
                ' Unlike the first test, the LicenseNo side here compares SlotHolder106's result
                ' directly with a stored value instead of going through If(..., 1, 0). This makes
                ' it a separate condition, not a repeat of the first.
                check = If(SlotHolder106.Call(RecordStore.Product.RegistrationNo, "", ResourceReader.ReadInt32(281300) <> 0) = ResourceReader.ReadInt32(281304), 1, 0) = ResourceReader.ReadInt32(281308) And SlotHolder106.Call(RecordStore.Product.LicenseNo, "", ResourceReader.ReadInt32(281312) <> 0) = ResourceReader.ReadInt32(281316)
                If check Then
                    ' Only RegistrationNo is used here. DayHolder joins it with label 295710, the
                    ' same label used in the two-number case.
                    registrationText = DayHolder.Call(StringTable2.GetString(295710), RecordStore.Product.RegistrationNo)
                Else
                    ' Mirror of the previous test, with the direct comparison on the
                    ' RegistrationNo side and the If(..., 1, 0) form on LicenseNo.
                    check = SlotHolder106.Call(RecordStore.Product.RegistrationNo, "", ResourceReader.ReadInt32(281320) <> 0) = ResourceReader.ReadInt32(281324) And If(SlotHolder106.Call(RecordStore.Product.LicenseNo, "", ResourceReader.ReadInt32(281328) <> 0) = ResourceReader.ReadInt32(281332), 1, 0) = ResourceReader.ReadInt32(281336)
                    ' The licence-only case uses label 295746, which differs from label 295725
                    ' used for the licence in the two-number case.
                    If check Then registrationText = DayHolder.Call(StringTable2.GetString(295746), RecordStore.Product.LicenseNo)
                End If
            End If
        Else
            ' Same three-step sequence as the ShowLabels branch, with its own resource entries and
            ' labels 295765, 295780 and 295797.
            check = If(SlotHolder106.Call(RecordStore.Product.RegistrationNo, "", ResourceReader.ReadInt32(281340) <> 0) = ResourceReader.ReadInt32(281344), 1, 0) = ResourceReader.ReadInt32(281348) And If(SlotHolder106.Call(RecordStore.Product.LicenseNo, "", ResourceReader.ReadInt32(281352) <> 0) = ResourceReader.ReadInt32(281356), 1, 0) = ResourceReader.ReadInt32(281360)
            If check Then
                registrationText = SharedHolder138.Call(StringTable2.GetString(295765), RecordStore.Product.RegistrationNo, StringTable2.GetString(295780), RecordStore.Product.LicenseNo)
            Else
                check = If(SlotHolder106.Call(RecordStore.Product.RegistrationNo, "", ResourceReader.ReadInt32(281364) <> 0) = ResourceReader.ReadInt32(281368), 1, 0) = ResourceReader.ReadInt32(281372) And SlotHolder106.Call(RecordStore.Product.LicenseNo, "", ResourceReader.ReadInt32(281376) <> 0) = ResourceReader.ReadInt32(281380)
                If check Then
                    registrationText = DayHolder.Call(StringTable2.GetString(295765), RecordStore.Product.RegistrationNo)
                Else
                    check = SlotHolder106.Call(RecordStore.Product.RegistrationNo, "", ResourceReader.ReadInt32(281384) <> 0) = ResourceReader.ReadInt32(281388) And If(SlotHolder106.Call(RecordStore.Product.LicenseNo, "", ResourceReader.ReadInt32(281392) <> 0) = ResourceReader.ReadInt32(281396), 1, 0) = ResourceReader.ReadInt32(281400)
                    If check Then registrationText = DayHolder.Call(StringTable2.GetString(295797), RecordStore.Product.LicenseNo)
                End If
            End If
        End If
        ' ShowLabels is tested again, against a separately stored value, to choose one of three
        ' address layouts.
        check = If(RecordStore.Product.ShowLabels, 1, 0) = ResourceReader.ReadInt32(281468)
        If check Then
            ' In this branch, City (after SelfHolder042) is compared with string 109006 rather
            ' than an empty string, and the result decides which separators join the address
            ' parts.
            flag = SlotHolder106.Call(SelfHolder042.Call(RecordStore.Product.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(281472) <> 0) = ResourceReader.ReadInt32(281476)
            If flag Then
                ' Parts are assigned as an empty string, AddressLine1, separator, AddressLine2,
                ' separator, City, separator, Region, separator 130359 and registrationText.
                ' AddressLine1 is used as read, while the other product fields pass through
                ' SelfHolder042.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(281480))
                parts(ResourceReader.ReadInt32(281484)) = ""
                parts(ResourceReader.ReadInt32(281488)) = RecordStore.Product.AddressLine1
                parts(ResourceReader.ReadInt32(281492)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(281496)) = SelfHolder042.Call(RecordStore.Product.AddressLine2)
                parts(ResourceReader.ReadInt32(281500)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(281504)) = SelfHolder042.Call(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(281508)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(281512)) = SelfHolder042.Call(RecordStore.Product.Region)
                parts(ResourceReader.ReadInt32(281516)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(281520)) = registrationText
                ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(parts))
            Else
                ' This layout uses different first two separators (69574 and 69581) and passes
                ' AddressLine1 through SelfHolder042 as well.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(281524))
                parts(ResourceReader.ReadInt32(281528)) = ""
                parts(ResourceReader.ReadInt32(281532)) = SelfHolder042.Call(RecordStore.Product.AddressLine1)
                parts(ResourceReader.ReadInt32(281536)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(281540)) = SelfHolder042.Call(RecordStore.Product.AddressLine2)
                parts(ResourceReader.ReadInt32(281544)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(281548)) = SelfHolder042.Call(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(281552)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(281556)) = SelfHolder042.Call(RecordStore.Product.Region)
                parts(ResourceReader.ReadInt32(281560)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(281564)) = registrationText
                ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(parts))
            End If
        Else
            ' Without ShowLabels, every separator before the last one is 69588, and AddressLine1
            ' again goes in as read.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(281568))
            parts(ResourceReader.ReadInt32(281572)) = ""
            parts(ResourceReader.ReadInt32(281576)) = RecordStore.Product.AddressLine1
            parts(ResourceReader.ReadInt32(281580)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(281584)) = SelfHolder042.Call(RecordStore.Product.AddressLine2)
            parts(ResourceReader.ReadInt32(281588)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(281592)) = SelfHolder042.Call(RecordStore.Product.City)
            parts(ResourceReader.ReadInt32(281596)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(281600)) = SelfHolder042.Call(RecordStore.Product.Region)
            parts(ResourceReader.ReadInt32(281604)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(281608)) = registrationText
            ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(parts))
        End If
        ' txtContact is set on every path, after any InstanceHolder126 call the fallback logo
        ' branches made on it.
        ProtectedSelfHolder040.Invoke(txtContact, DayHolder.Call("", RecordStore.Product.ContactLine))
        ' Caching InvoiceDetail in invoiceForm makes every customer field below read from the same
        ' form instance.
        invoiceForm = ReportContext.ActiveDocument.InvoiceDetail
        ProtectedSelfHolder040.Invoke(txtReceiptNo, SelfHolder042.Call(Holder045.Invoke(invoiceForm.txtReceiptNo)))
        ProtectedSelfHolder040.Invoke(txtCustomerName, DayHolder.Call("", SelfHolder042.Call(Holder045.Invoke(invoiceForm.txtCustomerName))))
        ProtectedSelfHolder040.Invoke(txtCustomerCode, DayHolder.Call("", SelfHolder042.Call(Holder045.Invoke(invoiceForm.txtCustomerCode))))
        ' The telephone text goes from Holder045 straight to DayHolder, without the SelfHolder042
        ' step that the name and code pass through.
        ProtectedSelfHolder040.Invoke(txtCustomerPhone, DayHolder.Call("", Holder045.Invoke(invoiceForm._telephoneTextBox)))
        ' City and pin are kept in locals so they can be combined with label strings before being
        ' passed, together with txtAddress, to InstanceHolder095.
        customerCity = SelfHolder042.Call(Holder045.Invoke(invoiceForm._customerAmphurTextBox))
        customerPin = SelfHolder042.Call(Holder045.Invoke(invoiceForm.txtPinCode))
        ' chkShortLabels chooses the labels: 327491 and 295780 when checked, 327508 and 327523
        ' otherwise. Each label is applied only when its own SlotHolder106 test against an empty
        ' string passes, so city and pin are handled independently.
        check = BoolConverter.Invoke(invoiceForm.chkShortLabels)
        If check Then
            flag = If(SlotHolder106.Call(customerCity, "", ResourceReader.ReadInt32(281612) <> 0) = ResourceReader.ReadInt32(281616), 1, 0) = ResourceReader.ReadInt32(281620)
            If flag Then customerCity = DayHolder.Call(StringTable2.GetString(327491), customerCity)
            check = If(SlotHolder106.Call(customerPin, "", ResourceReader.ReadInt32(281624) <> 0) = ResourceReader.ReadInt32(281628), 1, 0) = ResourceReader.ReadInt32(281632)
            If check Then customerPin = DayHolder.Call(StringTable2.GetString(295780), customerPin)
        Else
            check = If(SlotHolder106.Call(customerCity, "", ResourceReader.ReadInt32(281636) <> 0) = ResourceReader.ReadInt32(281640), 1, 0) = ResourceReader.ReadInt32(281644)
            If check Then customerCity = DayHolder.Call(StringTable2.GetString(327508), customerCity)
            check = If(SlotHolder106.Call(customerPin, "", ResourceReader.ReadInt32(281648) <> 0) = ResourceReader.ReadInt32(281652), 1, 0) = ResourceReader.ReadInt32(281656)
            If check Then customerPin = DayHolder.Call(StringTable2.GetString(327523), customerPin)
        End If
        ' txtCustomerAddress is written only when SlotHolder078 passes for PloverHolder's result
        ' on txtCustomerName with two stored arguments. The city and pin work above runs either
        ' way.
        check = SlotHolder078.Call(PloverHolder.Invoke(invoiceForm.txtCustomerName), ResourceReader.ReadInt32(281660), ResourceReader.ReadInt32(281664) <> 0)
        If check Then ProtectedSelfHolder040.Invoke(txtCustomerAddress, InstanceHolder095.Call(Holder045.Invoke(invoiceForm.txtAddress), customerCity, customerPin))
        ' The receipt date passes through InstanceHolder115, DateTextConverter, SelfHolder042 and
        ' ValueToDateConverter before InstanceHolder093 applies a stored second argument. The
        ' cheque date below passes the picker value straight to InstanceHolder093.
        ProtectedSelfHolder040.Invoke(txtReceiptDate, DayHolder.Call("", InstanceHolder093.Call(ValueToDateConverter.Invoke(SelfHolder042.Call(DateTextConverter.Invoke(InstanceHolder115.Invoke(invoiceForm.dtpReceiptDate)))), ResourceReader.ReadInt32(281668))))
        ProtectedSelfHolder040.Invoke(txtChequeDate, DayHolder.Call("", InstanceHolder093.Call(InstanceHolder115.Invoke(invoiceForm._datePaidPicker), ResourceReader.ReadInt32(281672))))
        ' txtNarration is tested against an empty string. Either way, the form's own pnlNarration,
        ' not a report control, is passed to ControlVisibilitySetter, while the report's
        ' txtNarration is written only in the passing branch.
        check = If(SlotHolder106.Call(Holder045.Invoke(invoiceForm.txtNarration), "", ResourceReader.ReadInt32(281676) <> 0) = ResourceReader.ReadInt32(281680), 1, 0) = ResourceReader.ReadInt32(281684)
        If check Then
            ControlVisibilitySetter.Invoke(invoiceForm.pnlNarration, ResourceReader.ReadInt32(281688) <> 0)
            ProtectedSelfHolder040.Invoke(txtNarration, DayHolder.Call("", Holder045.Invoke(invoiceForm.txtNarration)))
        Else
            ControlVisibilitySetter.Invoke(invoiceForm.pnlNarration, ResourceReader.ReadInt32(281692) <> 0)
        End If
        ' chkShowReceiptDate drives the value box and its label together, each with its own stored
        ' Boolean per branch.
        check = BoolConverter.Invoke(invoiceForm.chkShowReceiptDate)
        If check Then
            Holder009.Invoke(txtReceiptDate, ResourceReader.ReadInt32(281696) <> 0)
            Holder009.Invoke(lblReceiptDate, ResourceReader.ReadInt32(281700) <> 0)
        Else
            Holder009.Invoke(txtReceiptDate, ResourceReader.ReadInt32(281704) <> 0)
            Holder009.Invoke(lblReceiptDate, ResourceReader.ReadInt32(281708) <> 0)
        End If
        ' chkShowChequeDate works the same way for the cheque date box and label, reading from a
        ' separate block of resource entries.
        check = BoolConverter.Invoke(invoiceForm.chkShowChequeDate)
        If check Then
            Holder009.Invoke(txtChequeDate, ResourceReader.ReadInt32(281712) <> 0)
            Holder009.Invoke(lblChequeDate, ResourceReader.ReadInt32(281716) <> 0)
        Else
            Holder009.Invoke(txtChequeDate, ResourceReader.ReadInt32(281720) <> 0)
            Holder009.Invoke(lblChequeDate, ResourceReader.ReadInt32(281724) <> 0)
        End If
        invoiceForm = InvoiceDetailFormHolder.Form
    End Sub

End Class
