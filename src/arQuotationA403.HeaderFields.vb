' Fills the page header of the quotation report each time that section is formatted. It picks the
' logo image and whether it shows, and builds the client name, address, location and tax id from
' RecordStore.Defaults. It copies the reference, payment, delivery, terms and notes from the
' active document's quotation form, formats three dates, and shows or hides the date and stamp
' fields from the form's checkboxes. Everything happens in one handler, so each header format
' reads the form and the defaults again. The address text and location text are built first, and
' the location is appended after the address box has been set.
Imports DataDynamics.ActiveReports
Imports Support

Partial Public Class arQuotationA403
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Detail:: Entete"
    ''' <summary>
    ''' Runs on PageHeaderSection.Format, so every rendered header page repeats all of these reads
    ''' and assignments.
    ''' </summary>
    Private Sub PopulateReportSections(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeaderSection.Format
        ' addressText holds the postal-code/city line and locationText holds the state/country
        ' line. Both are built before the address box is assembled and stay empty when no case
        ' below matches.
        Dim addressText, locationText As String
        Dim parts As String()
        Dim quotationForm As frmQuotationDetail
        ' found starts as the result of the SlotHolder115 check on the path joined from
        ' DatabaseModule.MessageText and the default logo file. Later it is reused for the
        ' postal/city and Address3 tests, so its meaning depends on where it is read.
        Dim found As Boolean = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile))
        Dim flag As Boolean

        'Logo
        If found Then
            ' Only reached when the default logo file passes the check. The chkShowLogo checkbox
            ' on the active quotation form then decides between that file and the fallback logos.
            flag = BoolConverter.Apply(ReportContext.ActiveDocument.QuotationForm.chkShowLogo)
            If flag Then
                InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile)))
                ' Visibility is a stored integer turned into a Boolean. Any nonzero value means
                ' True, so 0 gives False and 1 or -1 gives True.
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(178244) <> 0)
                ' PictureZoomSetter is applied only on this branch. Every other logo branch calls
                ' RouteHolder on picLogo instead.
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' With the logo turned off, a second file named in the string table is checked.
                ' When it passes, that file is loaded as the logo.
                flag = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                ' The same path expression is built twice, once for the check and once for the
                ' load, so both use the string-table file name.
                If flag Then
                    InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(178248) <> 0)
                    RouteHolder.Apply(picLogo)
                Else
                    ' Used when the second file also fails: the image comes from
                    ' LogoImageHolder.LogoImage instead of from disk.
                    InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(178252) <> 0)
                    RouteHolder.Apply(picLogo)
                End If
                ' In the logo-off branch all four client boxes get InstanceHolder108 of a stored
                ' single, whichever image was chosen. The logo-on branch leaves these boxes
                ' untouched.
                InstanceHolder126.Apply(txtClientName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(178256)))
                InstanceHolder126.Apply(txtClientAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(178260)))
                InstanceHolder126.Apply(txtClientDetails, InstanceHolder108.Invoke(ResourceReader.ReadSingle(178264)))
                InstanceHolder126.Apply(txtClientTaxId, InstanceHolder108.Invoke(ResourceReader.ReadSingle(178268)))
            End If
        Else
            ' The default logo file failed its check, so the same two fallbacks as the logo-off
            ' branch are tried. Each fallback reads its own stored visibility key.
            flag = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If flag Then
                InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(178272) <> 0)
                RouteHolder.Apply(picLogo)
            Else
                InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(178276) <> 0)
                RouteHolder.Apply(picLogo)
            End If
            InstanceHolder126.Apply(txtClientName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(178280)))
            InstanceHolder126.Apply(txtClientAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(178284)))
            InstanceHolder126.Apply(txtClientDetails, InstanceHolder108.Invoke(ResourceReader.ReadSingle(178288)))
            InstanceHolder126.Apply(txtClientTaxId, InstanceHolder108.Invoke(ResourceReader.ReadSingle(178292)))
        End If

        'Client
        flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.TradeName, "", ResourceReader.ReadInt32(178296) <> 0) = ResourceReader.ReadInt32(178300), 1, 0)) = ResourceReader.ReadInt32(178304)
        ' The trade-name test wraps the SlotHolder106 comparison in If(...,1,0) and compares that
        ' 1 or 0 with a stored integer. When it matches, the name is joined from parts instead of
        ' using the company name alone.
        If flag Then
            ' The array size and every index come from stored integers, so adding or moving a part
            ' means changing those stored values together. The parts are an empty slot, the
            ' company name, a string-table entry, the trade name and another string-table entry.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(178308))
            parts(ResourceReader.ReadInt32(178312)) = ""
            parts(ResourceReader.ReadInt32(178316)) = SelfHolder042.Invoke(RecordStore.Defaults.CompanyName)
            parts(ResourceReader.ReadInt32(178320)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(178324)) = RecordStore.Defaults.TradeName
            parts(ResourceReader.ReadInt32(178328)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Apply(txtClientName, SharedHolder031.Invoke(parts))
        Else
            ' Otherwise the name box gets only the company name, passed through SelfHolder042 and
            ' DayHolder with an empty first argument.
            ProtectedSelfHolder040.Apply(txtClientName, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Defaults.CompanyName)))
        End If

        'Code postal et ville
        addressText = String.Empty
        ' IsAbroad picks between two sets of string-table separators for the postal line. Each set
        ' has three cases: both postal code and city, postal code only, city only.
        flag = (If(RecordStore.Defaults.IsAbroad, 1, 0)) = ResourceReader.ReadInt32(178332)
        If flag Then
            ' VB's And on Booleans evaluates both sides, so the postal code and the city are both
            ' tested even when the first test already fails.
            found = (If(SlotHolder106.Invoke(RecordStore.Defaults.PostalCode, "", ResourceReader.ReadInt32(178336) <> 0) = ResourceReader.ReadInt32(178340), 1, 0)) = ResourceReader.ReadInt32(178344) And (If(SlotHolder106.Invoke(RecordStore.Defaults.City, "", ResourceReader.ReadInt32(178348) <> 0) = ResourceReader.ReadInt32(178352), 1, 0)) = ResourceReader.ReadInt32(178356)
            If found Then
                addressText = SharedHolder138.Invoke(StringTable2.GetString(295710), RecordStore.Defaults.PostalCode, StringTable2.GetString(295725), RecordStore.Defaults.City)
            Else
                ' The city operand here compares the raw SlotHolder106 result with a stored
                ' integer, without the If(...,1,0) wrapper used on the postal side. The two sides
                ' of the same test therefore take different forms.
                flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.PostalCode, "", ResourceReader.ReadInt32(178360) <> 0) = ResourceReader.ReadInt32(178364), 1, 0)) = ResourceReader.ReadInt32(178368) And SlotHolder106.Invoke(RecordStore.Defaults.City, "", ResourceReader.ReadInt32(178372) <> 0) = ResourceReader.ReadInt32(178376)
                If flag Then
                    addressText = DayHolder.Invoke(StringTable2.GetString(295710), RecordStore.Defaults.PostalCode)
                Else
                    flag = SlotHolder106.Invoke(RecordStore.Defaults.PostalCode, "", ResourceReader.ReadInt32(178380) <> 0) = ResourceReader.ReadInt32(178384) And (If(SlotHolder106.Invoke(RecordStore.Defaults.City, "", ResourceReader.ReadInt32(178388) <> 0) = ResourceReader.ReadInt32(178392), 1, 0)) = ResourceReader.ReadInt32(178396)
                    ' When none of the three cases match, addressText stays String.Empty and is
                    ' still placed into the address parts below.
                    If flag Then addressText = DayHolder.Invoke(StringTable2.GetString(295746), RecordStore.Defaults.City)
                End If
            End If
        Else
            ' Same three cases as the abroad branch, using different string-table entries for the
            ' prefix and the separator.
            flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.PostalCode, "", ResourceReader.ReadInt32(178400) <> 0) = ResourceReader.ReadInt32(178404), 1, 0)) = ResourceReader.ReadInt32(178408) And (If(SlotHolder106.Invoke(RecordStore.Defaults.City, "", ResourceReader.ReadInt32(178412) <> 0) = ResourceReader.ReadInt32(178416), 1, 0)) = ResourceReader.ReadInt32(178420)
            If flag Then
                addressText = SharedHolder138.Invoke(StringTable2.GetString(295765), RecordStore.Defaults.PostalCode, StringTable2.GetString(295780), RecordStore.Defaults.City)
            Else
                flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.PostalCode, "", ResourceReader.ReadInt32(178424) <> 0) = ResourceReader.ReadInt32(178428), 1, 0)) = ResourceReader.ReadInt32(178432) And SlotHolder106.Invoke(RecordStore.Defaults.City, "", ResourceReader.ReadInt32(178436) <> 0) = ResourceReader.ReadInt32(178440)
                If flag Then
                    addressText = DayHolder.Invoke(StringTable2.GetString(295765), RecordStore.Defaults.PostalCode)
                Else
                    flag = SlotHolder106.Invoke(RecordStore.Defaults.PostalCode, "", ResourceReader.ReadInt32(178444) <> 0) = ResourceReader.ReadInt32(178448) And (If(SlotHolder106.Invoke(RecordStore.Defaults.City, "", ResourceReader.ReadInt32(178452) <> 0) = ResourceReader.ReadInt32(178456), 1, 0)) = ResourceReader.ReadInt32(178460)
                    If flag Then addressText = DayHolder.Invoke(StringTable2.GetString(295797), RecordStore.Defaults.City)
                End If
            End If
        End If

        'Region et pays
        locationText = String.Empty
        ' The state/country line follows the same three-case pattern with no prefix. Only entry
        ' 130359 sits between the two values when both are present.
        flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.State, "", ResourceReader.ReadInt32(178464) <> 0) = ResourceReader.ReadInt32(178468), 1, 0)) = ResourceReader.ReadInt32(178472) And (If(SlotHolder106.Invoke(RecordStore.Defaults.Country, "", ResourceReader.ReadInt32(178476) <> 0) = ResourceReader.ReadInt32(178480), 1, 0)) = ResourceReader.ReadInt32(178484)
        If flag Then
            locationText = SharedHolder138.Invoke("", RecordStore.Defaults.State, StringTable2.GetString(130359), RecordStore.Defaults.Country)
        Else
            flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.State, "", ResourceReader.ReadInt32(178488) <> 0) = ResourceReader.ReadInt32(178492), 1, 0)) = ResourceReader.ReadInt32(178496) And SlotHolder106.Invoke(RecordStore.Defaults.Country, "", ResourceReader.ReadInt32(178500) <> 0) = ResourceReader.ReadInt32(178504)
            If flag Then
                locationText = DayHolder.Invoke("", RecordStore.Defaults.State)
            Else
                flag = SlotHolder106.Invoke(RecordStore.Defaults.State, "", ResourceReader.ReadInt32(178508) <> 0) = ResourceReader.ReadInt32(178512) And (If(SlotHolder106.Invoke(RecordStore.Defaults.Country, "", ResourceReader.ReadInt32(178516) <> 0) = ResourceReader.ReadInt32(178520), 1, 0)) = ResourceReader.ReadInt32(178524)
                ' When neither the state nor the country test matches, locationText stays empty.
                If flag Then locationText = DayHolder.Invoke("", RecordStore.Defaults.Country)
            End If
        End If

        'Adresse client
        flag = (If(RecordStore.Defaults.IsAbroad, 1, 0)) = ResourceReader.ReadInt32(178528)
        ' The IsAbroad test and then the Address3 test pick one of three part layouts for the
        ' address. Every layout ends with separator entry 130359 followed by addressText.
        If flag Then
            ' In the abroad branch Address3 is compared with a string-table entry rather than with
            ' "", and the third argument comes from a stored integer.
            found = SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Defaults.Address3), StringTable2.GetString(109006), ResourceReader.ReadInt32(178532) <> 0) = ResourceReader.ReadInt32(178536)
            If found Then
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(178540))
                parts(ResourceReader.ReadInt32(178544)) = ""
                ' In this layout Address1 goes in as stored, while Address2–4 pass through
                ' SelfHolder042. The separators after Address1 and Address2 are entries 69591 and
                ' 69588.
                parts(ResourceReader.ReadInt32(178548)) = RecordStore.Defaults.Address1
                parts(ResourceReader.ReadInt32(178552)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(178556)) = SelfHolder042.Invoke(RecordStore.Defaults.Address2)
                parts(ResourceReader.ReadInt32(178560)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(178564)) = SelfHolder042.Invoke(RecordStore.Defaults.Address3)
                parts(ResourceReader.ReadInt32(178568)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(178572)) = SelfHolder042.Invoke(RecordStore.Defaults.Address4)
                parts(ResourceReader.ReadInt32(178576)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(178580)) = addressText
                ' SharedHolder031 joins the array into the text placed in txtClientAddress.
                ProtectedSelfHolder040.Apply(txtClientAddress, SharedHolder031.Invoke(parts))
            Else
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(178584))
                parts(ResourceReader.ReadInt32(178588)) = ""
                ' This layout passes Address1 through SelfHolder042 and uses separator entries
                ' 69574 and 69581 where the previous layout used 69591 and 69588.
                parts(ResourceReader.ReadInt32(178592)) = SelfHolder042.Invoke(RecordStore.Defaults.Address1)
                parts(ResourceReader.ReadInt32(178596)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(178600)) = SelfHolder042.Invoke(RecordStore.Defaults.Address2)
                parts(ResourceReader.ReadInt32(178604)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(178608)) = SelfHolder042.Invoke(RecordStore.Defaults.Address3)
                parts(ResourceReader.ReadInt32(178612)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(178616)) = SelfHolder042.Invoke(RecordStore.Defaults.Address4)
                parts(ResourceReader.ReadInt32(178620)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(178624)) = addressText
                ProtectedSelfHolder040.Apply(txtClientAddress, SharedHolder031.Invoke(parts))
            End If
        Else
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(178628))
            parts(ResourceReader.ReadInt32(178632)) = ""
            ' When IsAbroad fails its comparison, Address1 goes in as stored and entry 69588 is
            ' the separator between all four address lines.
            parts(ResourceReader.ReadInt32(178636)) = RecordStore.Defaults.Address1
            parts(ResourceReader.ReadInt32(178640)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(178644)) = SelfHolder042.Invoke(RecordStore.Defaults.Address2)
            parts(ResourceReader.ReadInt32(178648)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(178652)) = SelfHolder042.Invoke(RecordStore.Defaults.Address3)
            parts(ResourceReader.ReadInt32(178656)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(178660)) = SelfHolder042.Invoke(RecordStore.Defaults.Address4)
            parts(ResourceReader.ReadInt32(178664)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(178668)) = addressText
            ProtectedSelfHolder040.Apply(txtClientAddress, SharedHolder031.Invoke(parts))
        End If

        ' Uses Or, so the location line is appended when either the state test or the country test
        ' passes. Both operands are still evaluated, because VB's Or does not short-circuit.
        flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.State, "", ResourceReader.ReadInt32(178672) <> 0) = ResourceReader.ReadInt32(178676), 1, 0)) = ResourceReader.ReadInt32(178680) Or (If(SlotHolder106.Invoke(RecordStore.Defaults.Country, "", ResourceReader.ReadInt32(178684) <> 0) = ResourceReader.ReadInt32(178688), 1, 0)) = ResourceReader.ReadInt32(178692)
        ' InstanceHolder095 takes the box's current text read through TextConverter, separator
        ' entry 130359 and locationText. Its result replaces the box's text.
        If flag Then ProtectedSelfHolder040.Apply(txtClientAddress, InstanceHolder095.Invoke(TextConverter.Apply(txtClientAddress), StringTable2.GetString(130359), locationText))
        ' The tax id is copied from the defaults on every format, after any value the logo
        ' branches gave this box through InstanceHolder126.
        ProtectedSelfHolder040.Apply(txtClientTaxId, DayHolder.Invoke("", RecordStore.Defaults.TaxId))

        'Infos du devis
        quotationForm = ReportContext.ActiveDocument.QuotationForm
        ' The form fields are read through Holder045, and most pass through SelfHolder042 and
        ' DayHolder with an empty first argument. The same quotationForm reference serves every
        ' field below.
        ProtectedSelfHolder040.Apply(txtReference, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(quotationForm.txtReference))))
        ProtectedSelfHolder040.Apply(txtSubject, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(quotationForm.txtSubject))))
        ' Unlike its neighbours, the contact value does not pass through DayHolder.
        ProtectedSelfHolder040.Apply(txtContact, SelfHolder042.Invoke(Holder045.Apply(quotationForm.txtContact)))
        ' The payment text is copied only when the SlotHolder078 test on cmbPayment passes.
        ' Otherwise the box is set to an empty string explicitly instead of keeping its earlier
        ' text.
        flag = SlotHolder078.Invoke(PloverHolder.Apply(quotationForm.cmbPayment), ResourceReader.ReadInt32(178696), ResourceReader.ReadInt32(178700) <> 0)
        If flag Then
            ProtectedSelfHolder040.Apply(txtPayment, SelfHolder042.Invoke(Holder045.Apply(quotationForm.cmbPayment)))
        Else
            ProtectedSelfHolder040.Apply(txtPayment, "")
        End If
        ProtectedSelfHolder040.Apply(txtDelivery, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(quotationForm.txtDelivery))))
        ProtectedSelfHolder040.Apply(txtTerms, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(quotationForm.txtTerms))))
        ' The representative combo is read without SelfHolder042, unlike the reference, subject,
        ' delivery and terms fields.
        ProtectedSelfHolder040.Apply(txtRepresentative, DayHolder.Invoke("", Holder045.Apply(quotationForm.cmbRepresentative)))
        ' The delivery address depends on a test of the txtDelivery control, not of a field of its
        ' own.
        flag = SlotHolder078.Invoke(PloverHolder.Apply(quotationForm.txtDelivery), ResourceReader.ReadInt32(178704), ResourceReader.ReadInt32(178708) <> 0)
        ' There is no Else here, so when the test fails txtDeliveryAddress keeps whatever text it
        ' already held. When it passes, the value comes from the form's txtClientAddress.
        If flag Then ProtectedSelfHolder040.Apply(txtDeliveryAddress, Holder045.Apply(quotationForm.txtClientAddress))
        ProtectedSelfHolder040.Apply(txtRemark, DayHolder.Invoke("", Holder045.Apply(quotationForm.txtNotes)))
        ProtectedSelfHolder040.Apply(txtFooter, DayHolder.Invoke("", Holder045.Apply(quotationForm.txtFooterNote)))

        'Dates
        ProtectedSelfHolder040.Apply(txtQuotationDate, DayHolder.Invoke("", InstanceHolder093.Invoke(ValueToDateConverter.Invoke(SelfHolder042.Invoke(DateTextConverter.Invoke(InstanceHolder115.Apply(quotationForm.dtpQuotationDate)))), CType(ResourceReader.ReadInt32(178712), DateFormat))))
        ' The delivery date passes the picker value straight to InstanceHolder093. The quotation
        ' and validity dates first go through DateTextConverter, SelfHolder042 and
        ' ValueToDateConverter. Each date's DateFormat is cast from its own stored integer.
        ProtectedSelfHolder040.Apply(txtDeliveryDate, DayHolder.Invoke("", InstanceHolder093.Invoke(InstanceHolder115.Apply(quotationForm.dtpDeliveryDate), CType(ResourceReader.ReadInt32(178716), DateFormat))))
        ProtectedSelfHolder040.Apply(txtValidityDate, DayHolder.Invoke("", InstanceHolder093.Invoke(ValueToDateConverter.Invoke(SelfHolder042.Invoke(DateTextConverter.Invoke(InstanceHolder115.Apply(quotationForm.dtpValidityDate)))), CType(ResourceReader.ReadInt32(178720), DateFormat))))
        ' The validity text is copied whether or not the validity date box ends up visible.
        ProtectedSelfHolder040.Apply(txtValidity, DayHolder.Invoke("", Holder045.Apply(quotationForm.txtValidity)))

        'Visibilite
        flag = BoolConverter.Apply(quotationForm.chkShowValidityDate)
        ' Each checkbox only chooses which stored integer is read. Visibility is that integer
        ' being nonzero, so both keys of a pair decide what the checkbox actually does.
        If flag Then
            Holder009.Apply(txtValidityDate, ResourceReader.ReadInt32(178724) <> 0)
        Else
            Holder009.Apply(txtValidityDate, ResourceReader.ReadInt32(178728) <> 0)
        End If
        ' The quotation date is hidden or shown independently of the validity date above, each
        ' from its own checkbox.
        flag = BoolConverter.Apply(quotationForm.chkShowQuotationDate)
        If flag Then
            Holder009.Apply(txtQuotationDate, ResourceReader.ReadInt32(178732) <> 0)
        Else
            Holder009.Apply(txtQuotationDate, ResourceReader.ReadInt32(178736) <> 0)
        End If
        ' The delivery date's visibility uses its own checkbox and key pair. Its text was set
        ' above either way.
        flag = BoolConverter.Apply(quotationForm.chkShowDeliveryDate)
        If flag Then
            Holder009.Apply(txtDeliveryDate, ResourceReader.ReadInt32(178740) <> 0)
        Else
            Holder009.Apply(txtDeliveryDate, ResourceReader.ReadInt32(178744) <> 0)
        End If
        ' The stamp field gets no text in this handler. Only its visibility is set here, from
        ' chkShowStamp and its pair of stored keys.
        flag = BoolConverter.Apply(quotationForm.chkShowStamp)
        If flag Then
            Holder009.Apply(txtStamp, ResourceReader.ReadInt32(178748) <> 0)
        Else
            Holder009.Apply(txtStamp, ResourceReader.ReadInt32(178752) <> 0)
        End If
        quotationForm = QuotationDetailFormHolder.QuotationDetailForm
    End Sub
#End Region

End Class
