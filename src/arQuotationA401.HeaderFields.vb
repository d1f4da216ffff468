' Fills the quotation report's page header each time that band is formatted. It picks a logo image
' and sets its visibility, builds the company name, address, phone and e-mail/web text from
' RecordStore.Defaults, copies customer fields and dates from the active quotation form, and shows
' or hides the date and terms fields according to that form's check boxes. Phone and web text are
' first built into local strings and only later merged into txtInfo, so the address step must run
' after both. Within this code, RecordStore.Defaults and
' ReportContext.ActiveDocument.QuotationForm are only read; the only things written are report
' controls and locals.
Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arQuotationA401
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Methods "

#Region " Event Handlers "
    ''' <summary>
    ''' Runs on every PageHeaderBand.Format event, so every header value is worked out again for
    ''' each page and nothing is carried over in fields.
    ''' </summary>
    Private Sub PopulateQuotationFields(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeaderBand.Format
        ' phones and webInfo are intermediate results: the address block appends phones and the
        ' block after it appends webInfo. Both start empty, so a case that matches no branch
        ' leaves nothing appended beyond the separator.
        Dim phones, webInfo As String
        Dim parts As String()
        Dim quotationForm As frmQuotationDetail
        ' flag is later reused for the phone test and the postal-code test, so its meaning changes
        ' as the method goes on. Here it comes from SlotHolder115 applied to
        ' DatabaseModule.MessageText joined with the default logo file name.
        Dim flag As Boolean = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.LogoFileName))
        Dim condition As Boolean

        'Logo
        If flag Then
            ' The print-logo check box is consulted only when flag is true. When flag is false,
            ' the outer Else runs the same fallback chain as the inner Else below.
            condition = BoolConverter.Run(ReportContext.ActiveDocument.QuotationForm.chkPrintLogo)
            If condition Then
                ' The logo is loaded from the same joined name that produced flag. Only this path
                ' calls PictureZoomSetter; the fallback paths call RouteHolder instead.
                InstanceHolder113.Run(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.LogoFileName)))
                Holder009.Run(picLogo, ResourceReader.ReadInt32(171720) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' Fallback order is fixed: first the name from StringTable2 entry 295691 joined
                ' the same way, and if its SlotHolder115 test fails, LogoImageHolder.LogoImage.
                ' Each case sets picLogo's visibility from its own resource value.
                condition = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If condition Then
                    InstanceHolder113.Run(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Run(picLogo, ResourceReader.ReadInt32(171724) <> 0)
                    RouteHolder.Run(picLogo)
                Else
                    InstanceHolder113.Run(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Run(picLogo, ResourceReader.ReadInt32(171728) <> 0)
                    RouteHolder.Run(picLogo)
                End If
                ' Every branch except the printed-logo one passes a resource-read Single through
                ' InstanceHolder108 to these four text boxes. On the printed-logo path the four
                ' boxes keep their current setting.
                InstanceHolder126.Run(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(171732)))
                InstanceHolder126.Run(txtInfo, InstanceHolder108.Invoke(ResourceReader.ReadSingle(171736)))
                InstanceHolder126.Run(txtCompanyInfo, InstanceHolder108.Invoke(ResourceReader.ReadSingle(171740)))
                InstanceHolder126.Run(txtCompanyFooter, InstanceHolder108.Invoke(ResourceReader.ReadSingle(171744)))
            End If
        Else
            condition = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If condition Then
                InstanceHolder113.Run(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Run(picLogo, ResourceReader.ReadInt32(171748) <> 0)
                RouteHolder.Run(picLogo)
            Else
                InstanceHolder113.Run(picLogo, LogoImageHolder.LogoImage)
                Holder009.Run(picLogo, ResourceReader.ReadInt32(171752) <> 0)
                RouteHolder.Run(picLogo)
            End If
            ' Same four calls as the inner fallback above, but with separate resource offsets, so
            ' the two branches can be changed independently.
            InstanceHolder126.Run(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(171756)))
            InstanceHolder126.Run(txtInfo, InstanceHolder108.Invoke(ResourceReader.ReadSingle(171760)))
            InstanceHolder126.Run(txtCompanyInfo, InstanceHolder108.Invoke(ResourceReader.ReadSingle(171764)))
            InstanceHolder126.Run(txtCompanyFooter, InstanceHolder108.Invoke(ResourceReader.ReadSingle(171768)))
        End If

        'Company name
        condition = If(SlotHolder106.Invoke(RecordStore.Defaults.DistinctiveTitle, "", ResourceReader.ReadInt32(171772) <> 0) = ResourceReader.ReadInt32(171776), 1, 0) = ResourceReader.ReadInt32(171780)
        ' SlotHolder106's result is compared with a resource value, turned into 1 or 0 by If, and
        ' compared again. That yields a Boolean which decides whether DistinctiveTitle is added to
        ' the company name.
        If condition Then
            ' The array size and each slot index come from ResourceReader. Each part's position in
            ' the joined text is therefore set by those indexes, not by the order of the
            ' assignments below.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(171784))
            parts(ResourceReader.ReadInt32(171788)) = ""
            parts(ResourceReader.ReadInt32(171792)) = SelfHolder042.Invoke(RecordStore.Defaults.CompanyName)
            parts(ResourceReader.ReadInt32(171796)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(171800)) = RecordStore.Defaults.DistinctiveTitle
            parts(ResourceReader.ReadInt32(171804)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Run(txtCompanyName, SharedHolder031.Invoke(parts))
        Else
            ' Fallback when the title test fails: only the company name, run through SelfHolder042
            ' and joined after an empty prefix.
            ProtectedSelfHolder040.Run(txtCompanyName, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Defaults.CompanyName)))
        End If

        'Phones
        phones = String.Empty
        ' UseLocalLabels selects between two label sets for the phone text: StringTable2
        ' 295710/295725/295746 or 295765/295780/295797.
        condition = If(RecordStore.Defaults.UseLocalLabels, 1, 0) = ResourceReader.ReadInt32(171808)
        If condition Then
            ' There are three exclusive cases: both phones, Phone1 only, or Phone2 only. If none
            ' matches, phones stays empty. VB's And does not short-circuit, so every SlotHolder106
            ' call in these tests always runs.
            flag = If(SlotHolder106.Invoke(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(171812) <> 0) = ResourceReader.ReadInt32(171816), 1, 0) = ResourceReader.ReadInt32(171820) And If(SlotHolder106.Invoke(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(171824) <> 0) = ResourceReader.ReadInt32(171828), 1, 0) = ResourceReader.ReadInt32(171832)
            If flag Then
                phones = SharedHolder138.Invoke(StringTable2.GetString(295710), RecordStore.Defaults.Phone1, StringTable2.GetString(295725), RecordStore.Defaults.Phone2)
            Else
                condition = If(SlotHolder106.Invoke(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(171836) <> 0) = ResourceReader.ReadInt32(171840), 1, 0) = ResourceReader.ReadInt32(171844) And SlotHolder106.Invoke(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(171848) <> 0) = ResourceReader.ReadInt32(171852)
                If condition Then
                    phones = DayHolder.Invoke(StringTable2.GetString(295710), RecordStore.Defaults.Phone1)
                Else
                    condition = SlotHolder106.Invoke(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(171856) <> 0) = ResourceReader.ReadInt32(171860) And If(SlotHolder106.Invoke(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(171864) <> 0) = ResourceReader.ReadInt32(171868), 1, 0) = ResourceReader.ReadInt32(171872)
                    If condition Then phones = DayHolder.Invoke(StringTable2.GetString(295746), RecordStore.Defaults.Phone2)
                End If
            End If
        Else
            ' Same three-case ladder as the local-label branch, differing only in label strings
            ' and resource offsets.
            condition = If(SlotHolder106.Invoke(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(171876) <> 0) = ResourceReader.ReadInt32(171880), 1, 0) = ResourceReader.ReadInt32(171884) And If(SlotHolder106.Invoke(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(171888) <> 0) = ResourceReader.ReadInt32(171892), 1, 0) = ResourceReader.ReadInt32(171896)
            If condition Then
                phones = SharedHolder138.Invoke(StringTable2.GetString(295765), RecordStore.Defaults.Phone1, StringTable2.GetString(295780), RecordStore.Defaults.Phone2)
            Else
                condition = If(SlotHolder106.Invoke(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(171900) <> 0) = ResourceReader.ReadInt32(171904), 1, 0) = ResourceReader.ReadInt32(171908) And SlotHolder106.Invoke(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(171912) <> 0) = ResourceReader.ReadInt32(171916)
                If condition Then
                    phones = DayHolder.Invoke(StringTable2.GetString(295765), RecordStore.Defaults.Phone1)
                Else
                    condition = SlotHolder106.Invoke(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(171920) <> 0) = ResourceReader.ReadInt32(171924) And If(SlotHolder106.Invoke(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(171928) <> 0) = ResourceReader.ReadInt32(171932), 1, 0) = ResourceReader.ReadInt32(171936)
                    If condition Then phones = DayHolder.Invoke(StringTable2.GetString(295797), RecordStore.Defaults.Phone2)
                End If
            End If
        End If

        'E-mail and web site
        webInfo = String.Empty
        ' E-mail and website follow the same three-case pattern as the phones. When both are
        ' present, StringTable2 entry 130359 separates them. If neither condition holds, webInfo
        ' stays empty.
        condition = If(SlotHolder106.Invoke(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(171940) <> 0) = ResourceReader.ReadInt32(171944), 1, 0) = ResourceReader.ReadInt32(171948) And If(SlotHolder106.Invoke(RecordStore.Defaults.WebSite, "", ResourceReader.ReadInt32(171952) <> 0) = ResourceReader.ReadInt32(171956), 1, 0) = ResourceReader.ReadInt32(171960)
        If condition Then
            webInfo = SharedHolder138.Invoke("", RecordStore.Defaults.Email, StringTable2.GetString(130359), RecordStore.Defaults.WebSite)
        Else
            condition = If(SlotHolder106.Invoke(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(171964) <> 0) = ResourceReader.ReadInt32(171968), 1, 0) = ResourceReader.ReadInt32(171972) And SlotHolder106.Invoke(RecordStore.Defaults.WebSite, "", ResourceReader.ReadInt32(171976) <> 0) = ResourceReader.ReadInt32(171980)
            If condition Then
                webInfo = DayHolder.Invoke("", RecordStore.Defaults.Email)
            Else
                condition = SlotHolder106.Invoke(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(171984) <> 0) = ResourceReader.ReadInt32(171988) And If(SlotHolder106.Invoke(RecordStore.Defaults.WebSite, "", ResourceReader.ReadInt32(171992) <> 0) = ResourceReader.ReadInt32(171996), 1, 0) = ResourceReader.ReadInt32(172000)
                If condition Then webInfo = DayHolder.Invoke("", RecordStore.Defaults.WebSite)
            End If
        End If

        'Company address
        condition = If(RecordStore.Defaults.UseLocalLabels, 1, 0) = ResourceReader.ReadInt32(172004)
        ' The address layout depends on UseLocalLabels. Only with local labels is the postal code
        ' compared with StringTable2 entry 109006 to choose the separators.
        If condition Then
            ' flag is overwritten here. From this point it reflects the postal-code comparison,
            ' not the logo check.
            flag = SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Defaults.PostalCode), StringTable2.GetString(109006), ResourceReader.ReadInt32(172008) <> 0) = ResourceReader.ReadInt32(172012)
            If flag Then
                ' In this layout, separators 69591 and 69588 are placed between the fields. Street
                ' is used raw, while the other fields pass through SelfHolder042. Every layout
                ' ends with separator 130359 followed by phones, even when phones is empty.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(172016))
                parts(ResourceReader.ReadInt32(172020)) = ""
                parts(ResourceReader.ReadInt32(172024)) = RecordStore.Defaults.Street
                parts(ResourceReader.ReadInt32(172028)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(172032)) = SelfHolder042.Invoke(RecordStore.Defaults.StreetNumber)
                parts(ResourceReader.ReadInt32(172036)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(172040)) = SelfHolder042.Invoke(RecordStore.Defaults.PostalCode)
                parts(ResourceReader.ReadInt32(172044)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(172048)) = SelfHolder042.Invoke(RecordStore.Defaults.City)
                parts(ResourceReader.ReadInt32(172052)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(172056)) = phones
                ProtectedSelfHolder040.Run(txtInfo, SharedHolder031.Invoke(parts))
            Else
                ' Second local layout: separators 69574 and 69581 before the postal code, and
                ' Street is also passed through SelfHolder042.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(172060))
                parts(ResourceReader.ReadInt32(172064)) = ""
                parts(ResourceReader.ReadInt32(172068)) = SelfHolder042.Invoke(RecordStore.Defaults.Street)
                parts(ResourceReader.ReadInt32(172072)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(172076)) = SelfHolder042.Invoke(RecordStore.Defaults.StreetNumber)
                parts(ResourceReader.ReadInt32(172080)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(172084)) = SelfHolder042.Invoke(RecordStore.Defaults.PostalCode)
                parts(ResourceReader.ReadInt32(172088)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(172092)) = SelfHolder042.Invoke(RecordStore.Defaults.City)
                parts(ResourceReader.ReadInt32(172096)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(172100)) = phones
                ProtectedSelfHolder040.Run(txtInfo, SharedHolder031.Invoke(parts))
            End If
        Else
            ' Non-local layout: separator 69588 between every field, and Street is used raw as in
            ' the first layout.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(172104))
            parts(ResourceReader.ReadInt32(172108)) = ""
            parts(ResourceReader.ReadInt32(172112)) = RecordStore.Defaults.Street
            parts(ResourceReader.ReadInt32(172116)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(172120)) = SelfHolder042.Invoke(RecordStore.Defaults.StreetNumber)
            parts(ResourceReader.ReadInt32(172124)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(172128)) = SelfHolder042.Invoke(RecordStore.Defaults.PostalCode)
            parts(ResourceReader.ReadInt32(172132)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(172136)) = SelfHolder042.Invoke(RecordStore.Defaults.City)
            parts(ResourceReader.ReadInt32(172140)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(172144)) = phones
            ProtectedSelfHolder040.Run(txtInfo, SharedHolder031.Invoke(parts))
        End If
        ' Or does not short-circuit, so both tests always run. If either e-mail or website passes,
        ' webInfo is appended to whatever txtInfo already holds, behind separator 130359. This is
        ' why it must follow the address assignment.
        condition = If(SlotHolder106.Invoke(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(172148) <> 0) = ResourceReader.ReadInt32(172152), 1, 0) = ResourceReader.ReadInt32(172156) Or If(SlotHolder106.Invoke(RecordStore.Defaults.WebSite, "", ResourceReader.ReadInt32(172160) <> 0) = ResourceReader.ReadInt32(172164), 1, 0) = ResourceReader.ReadInt32(172168)
        If condition Then ProtectedSelfHolder040.Run(txtInfo, InstanceHolder095.Invoke(TextConverter.Run(txtInfo), StringTable2.GetString(130359), webInfo))
        ' The footer is always overwritten with Activity, replacing anything set earlier.
        ProtectedSelfHolder040.Run(txtCompanyFooter, DayHolder.Invoke("", RecordStore.Defaults.Activity))

        'Customer details
        quotationForm = ReportContext.ActiveDocument.QuotationForm
        ' Customer values are read from the active quotation form's controls through Holder045 and
        ' copied onto the matching report text boxes. Most are joined after an empty prefix.
        ProtectedSelfHolder040.Run(txtAddress, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Run(quotationForm.txtAddress))))
        ProtectedSelfHolder040.Run(txtCity, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Run(quotationForm.txtCity))))
        ProtectedSelfHolder040.Run(txtPostal, SelfHolder042.Invoke(Holder045.Run(quotationForm.txtPostal)))
        ' The phone number is copied only when SlotHolder078's test on txtPhone passes. Otherwise
        ' the box is set to "", so it never keeps text from an earlier format pass.
        condition = SlotHolder078.Invoke(PloverHolder.Run(quotationForm.txtPhone), ResourceReader.ReadInt32(172172), ResourceReader.ReadInt32(172176) <> 0)
        If condition Then
            ProtectedSelfHolder040.Run(txtPhoneNumber, SelfHolder042.Invoke(Holder045.Run(quotationForm.txtPhone)))
        Else
            ProtectedSelfHolder040.Run(txtPhoneNumber, "")
        End If
        ProtectedSelfHolder040.Run(txtManName, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Run(quotationForm.txtManName))))
        ProtectedSelfHolder040.Run(txtVatNum, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Run(quotationForm.txtVatNum))))
        ProtectedSelfHolder040.Run(txtTaxOffice, DayHolder.Invoke("", Holder045.Run(quotationForm.cmbTaxOffice)))
        ' txtManager is set from the form's txtInfo only when the manager-name test passes. There
        ' is no Else, so a failing test leaves its earlier value in place.
        condition = SlotHolder078.Invoke(PloverHolder.Run(quotationForm.txtManName), ResourceReader.ReadInt32(172180), ResourceReader.ReadInt32(172184) <> 0)
        If condition Then ProtectedSelfHolder040.Run(txtManager, Holder045.Run(quotationForm.txtInfo))
        ProtectedSelfHolder040.Run(txtBillToName, DayHolder.Invoke("", Holder045.Run(quotationForm.lblBillToName)))
        ProtectedSelfHolder040.Run(txtFaxNumber, DayHolder.Invoke("", Holder045.Run(quotationForm.txtFax)))

        'Dates
        ProtectedSelfHolder040.Run(txtQuotationDate, DayHolder.Invoke("", InstanceHolder093.Invoke(ValueToDateConverter.Invoke(SelfHolder042.Invoke(DateTextConverter.Invoke(InstanceHolder115.Run(quotationForm.dtpQuotationDate)))), CType(ResourceReader.ReadInt32(172188), DateFormat))))
        ProtectedSelfHolder040.Run(txtOrderDate, DayHolder.Invoke("", InstanceHolder093.Invoke(InstanceHolder115.Run(quotationForm.dtpOrderDate), CType(ResourceReader.ReadInt32(172192), DateFormat))))
        ProtectedSelfHolder040.Run(txtDeliveryDate, DayHolder.Invoke("", InstanceHolder093.Invoke(ValueToDateConverter.Invoke(SelfHolder042.Invoke(DateTextConverter.Invoke(InstanceHolder115.Run(quotationForm.dtpDeliveryDate)))), CType(ResourceReader.ReadInt32(172196), DateFormat))))
        ProtectedSelfHolder040.Run(txtTerms, DayHolder.Invoke("", Holder045.Run(quotationForm.txtTerms)))

        'Visibility
        condition = BoolConverter.Run(quotationForm.chkShowDeliveryDate)
        If condition Then
            Holder009.Run(txtDeliveryDate, ResourceReader.ReadInt32(172200) <> 0)
        Else
            Holder009.Run(txtDeliveryDate, ResourceReader.ReadInt32(172204) <> 0)
        End If
        condition = BoolConverter.Run(quotationForm.chkShowQuotationDate)
        If condition Then
            Holder009.Run(txtQuotationDate, ResourceReader.ReadInt32(172208) <> 0)
        Else
            Holder009.Run(txtQuotationDate, ResourceReader.ReadInt32(172212) <> 0)
        End If
        condition = BoolConverter.Run(quotationForm.chkShowOrderDate)
        If condition Then
            Holder009.Run(txtOrderDate, ResourceReader.ReadInt32(172216) <> 0)
        Else
            Holder009.Run(txtOrderDate, ResourceReader.ReadInt32(172220) <> 0)
        End If
        ' chkShowTerms affects only lblTerms. txtTerms was already filled above whatever the check
        ' box says.
        condition = BoolConverter.Run(quotationForm.chkShowTerms)
        If condition Then
            Holder009.Run(lblTerms, ResourceReader.ReadInt32(172224) <> 0)
        Else
            Holder009.Run(lblTerms, ResourceReader.ReadInt32(172228) <> 0)
        End If
        quotationForm = QuotationDetailFormHolder.QuotationDetailForm
    End Sub

#End Region
#End Region

End Class
