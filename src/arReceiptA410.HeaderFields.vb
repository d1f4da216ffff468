' Fills the receipt's page header each time it is formatted, copying values from the active
' document's invoice form and from RecordStore.Defaults into the report's text boxes, labels and
' logo picture. One handler does all the work in a fixed order: rate label, reference and bank
' code, logo and company block, then phone and web lines, the address block, customer fields,
' dates and the show/hide switches. The phoneLine and webLine strings are built before txtAddress
' because the address array embeds phoneLine and webLine is appended to the finished address text.
' Every index, comparison target and boolean written to a control is read through ResourceReader,
' so which branch runs depends on those stored values.
Imports Support

Partial Public Class arReceiptA410
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Detail"

    ''' <summary>
    ''' Reads the form controls through ReportContext.ActiveDocument on every format pass, so the
    ''' header shows the form's values as they stand when PageHeader1 formats.
    ''' </summary>
    Private Sub OnPageHeaderFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        Dim phoneLine As String
        Dim webLine As String
        Dim parts As String()
        Dim invoiceForm As frmInvoiceDetail

        ' chkArabic's state is turned into 0 or 1 and compared with a stored integer; the result
        ' only chooses which of the two Select blocks below sets TextBox243.
        Dim condition As Boolean = (If(BoolConverter.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.chkArabic), 1, 0) = ResourceReader.ReadInt32(219832))

        If condition Then

            ' The rate value from cboRateID is reduced by a stored base so that cases 0 to 8 line
            ' up with it. For example, if ReceiptHolder returns the base plus 3, case 3 runs. A
            ' result below 0 or above 8 matches no case and TextBox243 keeps the text it already
            ' had.
            Select Case ReceiptHolder.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.cboRateID) - ResourceReader.ReadInt32(219836)
                Case 0
                    TextSetter.Apply(TextBox243, StringTable2.GetString(325544))
                Case 1
                    TextSetter.Apply(TextBox243, StringTable2.GetString(325593))
                Case 2
                    TextSetter.Apply(TextBox243, StringTable2.GetString(325644))
                Case 3
                    TextSetter.Apply(TextBox243, StringTable2.GetString(62000))
                Case 4
                    TextSetter.Apply(TextBox243, StringTable2.GetString(62047))
                Case 5
                    TextSetter.Apply(TextBox243, StringTable2.GetString(325741))
                Case 6
                    TextSetter.Apply(TextBox243, StringTable2.GetString(62131))
                Case 7
                    TextSetter.Apply(TextBox243, StringTable2.GetString(62176))
                Case 8
                    TextSetter.Apply(TextBox243, StringTable2.GetString(325796))
            End Select
        Else

            ' This block subtracts its own stored base. Cases 0, 1, 2 and 5 use the same string
            ' table entries as the block above. Cases 3, 4, 6, 7 and 8 show the text of
            ' lblCurrencyName, passed through SelfHolder042, instead of a fixed string.
            Select Case ReceiptHolder.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.cboRateID) - ResourceReader.ReadInt32(219840)
                Case 0
                    TextSetter.Apply(TextBox243, StringTable2.GetString(325544))
                Case 1
                    TextSetter.Apply(TextBox243, StringTable2.GetString(325593))
                Case 2
                    TextSetter.Apply(TextBox243, StringTable2.GetString(325644))
                Case 3
                    TextSetter.Apply(TextBox243, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.lblCurrencyName)))
                Case 4
                    TextSetter.Apply(TextBox243, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.lblCurrencyName)))
                Case 5
                    TextSetter.Apply(TextBox243, StringTable2.GetString(325741))
                Case 6
                    TextSetter.Apply(TextBox243, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.lblCurrencyName)))
                Case 7
                    TextSetter.Apply(TextBox243, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.lblCurrencyName)))
                Case 8
                    TextSetter.Apply(TextBox243, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.lblCurrencyName)))
            End Select
        End If

        ' txtReference is checked through SlotHolder106 against an empty string, and the result is
        ' compared with a stored integer. Only on a match does Holder009 apply a stored boolean to
        ' lblReference; otherwise the label is left as it was.
        condition = SlotHolder106.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtReference), "", ResourceReader.ReadInt32(219844) <> 0) = ResourceReader.ReadInt32(219848)
        If condition Then Holder009.Apply(lblReference, ResourceReader.ReadInt32(219852) <> 0)

        ' The primary bank code is used only when _recordIndex equals a stored value and the
        ' trimmed txtBankCode passes the same empty-string test. VB's And evaluates both sides, so
        ' the form control is read even when the index test fails.
        condition = (_recordIndex = ResourceReader.ReadInt32(219856)) And (If(SlotHolder106.Invoke(SpaceTrimmer.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtBankCode)), "", ResourceReader.ReadInt32(219860) <> 0) = ResourceReader.ReadInt32(219864), 1, 0) = ResourceReader.ReadInt32(219868))
        If condition Then
            TextSetter.Apply(LblCodeBanque, Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtBankCode))
        Else
            ' This is the fallback to txtBankCodeAlt, with its own _recordIndex and trimmed-text
            ' tests. If neither branch matches, LblCodeBanque keeps its previous text.
            condition = (If(_recordIndex = ResourceReader.ReadInt32(219872), 1, 0) = ResourceReader.ReadInt32(219876)) And (If(SlotHolder106.Invoke(SpaceTrimmer.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtBankCodeAlt)), "", ResourceReader.ReadInt32(219880) <> 0) = ResourceReader.ReadInt32(219884), 1, 0) = ResourceReader.ReadInt32(219888))
            If condition Then TextSetter.Apply(LblCodeBanque, Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtBankCodeAlt))
        End If

        ' Logo selection starts here. SlotHolder115 tests the value that DayHolder produces from
        ' DatabaseModule.MessageText and Defaults.LogoFileName. The configured logo is loaded only
        ' if that test passes and chkShowLogo is checked. Otherwise the file from string table
        ' entry 295691 is tried, and LogoImageHolder.LogoImage is the last resort.
        condition = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.LogoFileName))
        ' flag is a scratch boolean. Each later block assigns it before testing it, so no earlier
        ' value carries over into the next decision.
        Dim flag As Boolean
        If condition Then
            flag = BoolConverter.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.chkShowLogo)
            If flag Then
                InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.LogoFileName)))
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(219892) <> 0)
                ' Only the configured-logo path calls PictureZoomSetter. Both fallback images go
                ' through RouteHolder instead.
                PictureZoomSetter.Invoke(picLogo)
            Else
                flag = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If flag Then
                    InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(219896) <> 0)
                    RouteHolder.Apply(picLogo)
                Else
                    InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(219900) <> 0)
                    RouteHolder.Apply(picLogo)
                End If
                ' The company text boxes get InstanceHolder108 values built from stored
                ' single-precision numbers. These four calls sit inside the chkShowLogo-unchecked
                ' path, so when the configured logo is shown the boxes keep their earlier
                ' settings.
                InstanceHolder126.Apply(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(219904)))
                InstanceHolder126.Apply(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(219908)))
                InstanceHolder126.Apply(txtCompanyInfo, InstanceHolder108.Invoke(ResourceReader.ReadSingle(219912)))
                InstanceHolder126.Apply(txtCompanyFooter, InstanceHolder108.Invoke(ResourceReader.ReadSingle(219916)))
            End If
        Else
            ' When the configured logo file fails SlotHolder115, chkShowLogo is not consulted. The
            ' same entry-295691 file and then the built-in image are tried.
            flag = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If flag Then
                InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(219920) <> 0)
                RouteHolder.Apply(picLogo)
            Else
                InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(219924) <> 0)
                RouteHolder.Apply(picLogo)
            End If
            ' These set the same four boxes as the block above, but from a separate group of
            ' stored singles.
            InstanceHolder126.Apply(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(219928)))
            InstanceHolder126.Apply(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(219932)))
            InstanceHolder126.Apply(txtCompanyInfo, InstanceHolder108.Invoke(ResourceReader.ReadSingle(219936)))
            InstanceHolder126.Apply(txtCompanyFooter, InstanceHolder108.Invoke(ResourceReader.ReadSingle(219940)))
        End If

        ' If CompanyLegalForm passes the empty-string test, the company name is assembled from an
        ' array instead of the plain name. The array holds an empty string, the name, string table
        ' entry 344, the legal form and entry 24774, and is passed to SharedHolder031. Otherwise
        ' DayHolder combines "" with the name.
        flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.CompanyLegalForm, "", ResourceReader.ReadInt32(219944) <> 0) = ResourceReader.ReadInt32(219948), 1, 0) = ResourceReader.ReadInt32(219952))
        If flag Then
            ' The array size and each slot index come from stored integers, so the created array
            ' must be large enough for every index written below or the assignment throws.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(219956))
            parts(ResourceReader.ReadInt32(219960)) = ""
            parts(ResourceReader.ReadInt32(219964)) = SelfHolder042.Invoke(RecordStore.Defaults.CompanyName)
            parts(ResourceReader.ReadInt32(219968)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(219972)) = RecordStore.Defaults.CompanyLegalForm
            parts(ResourceReader.ReadInt32(219976)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Apply(txtCompanyName, SharedHolder031.Invoke(parts))
        Else
            ProtectedSelfHolder040.Apply(txtCompanyName, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Defaults.CompanyName)))
        End If

        ' phoneLine starts as String.Empty so the address arrays get an empty string when none of
        ' the phone and fax cases below match.
        phoneLine = String.Empty
        ' IsArabic only selects which string table prefixes label the phone and fax. Both branches
        ' try three cases in order: a SharedHolder138 form carrying both Phone and Fax, a
        ' phone-only DayHolder form, and a fax-only DayHolder form. The first case that matches
        ' wins.
        flag = (If(RecordStore.Defaults.IsArabic, 1, 0) = ResourceReader.ReadInt32(219980))
        If flag Then
            condition = (If(SlotHolder106.Invoke(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(219984) <> 0) = ResourceReader.ReadInt32(219988), 1, 0) = ResourceReader.ReadInt32(219992)) And (If(SlotHolder106.Invoke(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(219996) <> 0) = ResourceReader.ReadInt32(220000), 1, 0) = ResourceReader.ReadInt32(220004))
            If condition Then
                phoneLine = SharedHolder138.Invoke(StringTable2.GetString(295710), RecordStore.Defaults.Phone, StringTable2.GetString(295725), RecordStore.Defaults.Fax)
            Else
                ' Phone's test result is wrapped in If(...,1,0) before comparison, while Fax's raw
                ' result is compared directly with a stored integer. The two comparisons use
                ' different stored values, so change them together.
                flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(220008) <> 0) = ResourceReader.ReadInt32(220012), 1, 0) = ResourceReader.ReadInt32(220016)) And (SlotHolder106.Invoke(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(220020) <> 0) = ResourceReader.ReadInt32(220024))
                If flag Then
                    phoneLine = DayHolder.Invoke(StringTable2.GetString(295710), RecordStore.Defaults.Phone)
                Else
                    flag = (SlotHolder106.Invoke(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(220028) <> 0) = ResourceReader.ReadInt32(220032)) And (If(SlotHolder106.Invoke(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(220036) <> 0) = ResourceReader.ReadInt32(220040), 1, 0) = ResourceReader.ReadInt32(220044))
                    If flag Then phoneLine = DayHolder.Invoke(StringTable2.GetString(295746), RecordStore.Defaults.Fax)
                End If
            End If
        Else
            ' The non-Arabic branch has the same structure but uses entries 295765 and 295780 for
            ' the combined form, 295765 for phone alone and 295797 for fax alone.
            flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(220048) <> 0) = ResourceReader.ReadInt32(220052), 1, 0) = ResourceReader.ReadInt32(220056)) And (If(SlotHolder106.Invoke(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(220060) <> 0) = ResourceReader.ReadInt32(220064), 1, 0) = ResourceReader.ReadInt32(220068))
            If flag Then
                phoneLine = SharedHolder138.Invoke(StringTable2.GetString(295765), RecordStore.Defaults.Phone, StringTable2.GetString(295780), RecordStore.Defaults.Fax)
            Else
                flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(220072) <> 0) = ResourceReader.ReadInt32(220076), 1, 0) = ResourceReader.ReadInt32(220080)) And (SlotHolder106.Invoke(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(220084) <> 0) = ResourceReader.ReadInt32(220088))
                If flag Then
                    phoneLine = DayHolder.Invoke(StringTable2.GetString(295765), RecordStore.Defaults.Phone)
                Else
                    flag = (SlotHolder106.Invoke(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(220092) <> 0) = ResourceReader.ReadInt32(220096)) And (If(SlotHolder106.Invoke(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(220100) <> 0) = ResourceReader.ReadInt32(220104), 1, 0) = ResourceReader.ReadInt32(220108))
                    If flag Then phoneLine = DayHolder.Invoke(StringTable2.GetString(295797), RecordStore.Defaults.Fax)
                End If
            End If
        End If

        ' webLine follows the same three-case pattern for Email and Website, with "" as the
        ' leading argument. The combined form places entry 130359 between the two values, which is
        ' the same entry that precedes phoneLine in the address arrays.
        webLine = String.Empty
        flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(220112) <> 0) = ResourceReader.ReadInt32(220116), 1, 0) = ResourceReader.ReadInt32(220120)) And (If(SlotHolder106.Invoke(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(220124) <> 0) = ResourceReader.ReadInt32(220128), 1, 0) = ResourceReader.ReadInt32(220132))
        If flag Then
            webLine = SharedHolder138.Invoke("", RecordStore.Defaults.Email, StringTable2.GetString(130359), RecordStore.Defaults.Website)
        Else
            flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(220136) <> 0) = ResourceReader.ReadInt32(220140), 1, 0) = ResourceReader.ReadInt32(220144)) And (SlotHolder106.Invoke(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(220148) <> 0) = ResourceReader.ReadInt32(220152))
            If flag Then
                webLine = DayHolder.Invoke("", RecordStore.Defaults.Email)
            Else
                flag = (SlotHolder106.Invoke(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(220156) <> 0) = ResourceReader.ReadInt32(220160)) And (If(SlotHolder106.Invoke(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(220164) <> 0) = ResourceReader.ReadInt32(220168), 1, 0) = ResourceReader.ReadInt32(220172))
                If flag Then webLine = DayHolder.Invoke("", RecordStore.Defaults.Website)
            End If
        End If

        ' The Arabic address branch splits again on a SlotHolder106 test of ZipCode against entry
        ' 109006. Every address array has the same layout: a leading "", then address, city, zip
        ' and country separated by string table entries, then entry 130359 and phoneLine, all
        ' passed to SharedHolder031.
        flag = (If(RecordStore.Defaults.IsArabic, 1, 0) = ResourceReader.ReadInt32(220176))
        If flag Then
            condition = SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Defaults.ZipCode), StringTable2.GetString(109006), ResourceReader.ReadInt32(220180) <> 0) = ResourceReader.ReadInt32(220184)
            If condition Then
                ' Ten slots are written at stored indices, so the stored array size must cover
                ' every one of them.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(220188))
                parts(ResourceReader.ReadInt32(220192)) = ""
                parts(ResourceReader.ReadInt32(220196)) = RecordStore.Defaults.Address
                parts(ResourceReader.ReadInt32(220200)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(220204)) = SelfHolder042.Invoke(RecordStore.Defaults.City)
                parts(ResourceReader.ReadInt32(220208)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(220212)) = SelfHolder042.Invoke(RecordStore.Defaults.ZipCode)
                parts(ResourceReader.ReadInt32(220216)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(220220)) = SelfHolder042.Invoke(RecordStore.Defaults.Country)
                parts(ResourceReader.ReadInt32(220224)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(220228)) = phoneLine
                ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(parts))
            Else
                ' This branch passes Address through SelfHolder042 and uses entries 69574 and
                ' 69581 as the first two separators. The branch above uses Address unchanged with
                ' 69591 and 69588.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(220232))
                parts(ResourceReader.ReadInt32(220236)) = ""
                parts(ResourceReader.ReadInt32(220240)) = SelfHolder042.Invoke(RecordStore.Defaults.Address)
                parts(ResourceReader.ReadInt32(220244)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(220248)) = SelfHolder042.Invoke(RecordStore.Defaults.City)
                parts(ResourceReader.ReadInt32(220252)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(220256)) = SelfHolder042.Invoke(RecordStore.Defaults.ZipCode)
                parts(ResourceReader.ReadInt32(220260)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(220264)) = SelfHolder042.Invoke(RecordStore.Defaults.Country)
                parts(ResourceReader.ReadInt32(220268)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(220272)) = phoneLine
                ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(parts))
            End If
        Else
            ' The non-Arabic address puts entry 69588 between every component and ends with the
            ' same 130359-plus-phoneLine tail.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(220276))
            parts(ResourceReader.ReadInt32(220280)) = ""
            parts(ResourceReader.ReadInt32(220284)) = RecordStore.Defaults.Address
            parts(ResourceReader.ReadInt32(220288)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(220292)) = SelfHolder042.Invoke(RecordStore.Defaults.City)
            parts(ResourceReader.ReadInt32(220296)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(220300)) = SelfHolder042.Invoke(RecordStore.Defaults.ZipCode)
            parts(ResourceReader.ReadInt32(220304)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(220308)) = SelfHolder042.Invoke(RecordStore.Defaults.Country)
            parts(ResourceReader.ReadInt32(220312)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(220316)) = phoneLine
            ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(parts))
        End If

        ' webLine is appended if either Email or Website passes its test; Or evaluates both sides.
        ' InstanceHolder095 reads the current txtAddress text, so this line must run after the
        ' address is assembled above, or it would extend stale text.
        flag = (If(SlotHolder106.Invoke(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(220320) <> 0) = ResourceReader.ReadInt32(220324), 1, 0) = ResourceReader.ReadInt32(220328)) Or (If(SlotHolder106.Invoke(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(220332) <> 0) = ResourceReader.ReadInt32(220336), 1, 0) = ResourceReader.ReadInt32(220340))
        If flag Then ProtectedSelfHolder040.Apply(txtAddress, InstanceHolder095.Invoke(TextConverter.Apply(txtAddress), StringTable2.GetString(130359), webLine))
        ' The footer is overwritten from Defaults.Footer every time, replacing whatever the
        ' InstanceHolder126 calls applied to txtCompanyFooter earlier.
        ProtectedSelfHolder040.Apply(txtCompanyFooter, DayHolder.Invoke("", RecordStore.Defaults.Footer))

        ' Customer fields are read from ActiveDocument.InvoiceDetail, which is a different member
        ' from the frmInvoiceDetail used for the rate, reference, bank and logo choices above.
        invoiceForm = ReportContext.ActiveDocument.InvoiceDetail
        ProtectedSelfHolder040.Apply(txtClient, SelfHolder042.Invoke(Holder045.Apply(invoiceForm._customerNameTextBox)))
        ' txtClientCopy is filled through LateBoundTextSetter from invoiceForm.txtClient, while
        ' txtClient takes its text from _customerNameTextBox.
        LateBoundTextSetter.Invoke(txtClientCopy, SelfHolder042.Invoke(Holder045.Apply(invoiceForm.txtClient)))
        ProtectedSelfHolder040.Apply(txtReference, SelfHolder042.Invoke(Holder045.Apply(invoiceForm.txtReference)))

        ' txtClientAddress is filled only when SlotHolder078 accepts the PloverHolder value of
        ' _customerAddressTextBox with stored arguments. Otherwise it is cleared to "", so earlier
        ' text in the box is not kept.
        flag = SlotHolder078.Invoke(PloverHolder.Apply(invoiceForm._customerAddressTextBox), ResourceReader.ReadInt32(220344), ResourceReader.ReadInt32(220348) <> 0)
        If flag Then
            ProtectedSelfHolder040.Apply(txtClientAddress, SelfHolder042.Invoke(Holder045.Apply(invoiceForm._customerAddressTextBox)))
        Else
            ProtectedSelfHolder040.Apply(txtClientAddress, "")
        End If

        ProtectedSelfHolder040.Apply(txtCity, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(invoiceForm._customerAmphurTextBox))))
        ProtectedSelfHolder040.Apply(txtPhone, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(invoiceForm.txtPhone))))
        ProtectedSelfHolder040.Apply(txtVatNumber, DayHolder.Invoke("", Holder045.Apply(invoiceForm.txtVat)))

        ' txtAddressDetail gets invoiceForm.txtAddress under a similar test on
        ' _customerAmphurTextBox. There is no else branch, so when the test fails the box keeps
        ' its earlier text.
        flag = SlotHolder078.Invoke(PloverHolder.Apply(invoiceForm._customerAmphurTextBox), ResourceReader.ReadInt32(220352), ResourceReader.ReadInt32(220356) <> 0)
        If flag Then ProtectedSelfHolder040.Apply(txtAddressDetail, Holder045.Apply(invoiceForm.txtAddress))

        ProtectedSelfHolder040.Apply(txtAmount, DayHolder.Invoke("", Holder045.Apply(invoiceForm.txtTotal)))
        ProtectedSelfHolder040.Apply(txtAmountInWords, DayHolder.Invoke("", Holder045.Apply(invoiceForm.txtTotalInWords)))
        ' The issue date passes through InstanceHolder115, DateTextConverter, SelfHolder042 and
        ' ValueToDateConverter before InstanceHolder093 formats it. The due date goes straight
        ' from InstanceHolder115 to InstanceHolder093. Each uses its own stored integer cast to
        ' DateFormat, and that cast does not check that the value is a defined DateFormat member.
        ProtectedSelfHolder040.Apply(txtDate, DayHolder.Invoke("", InstanceHolder093.Invoke(ValueToDateConverter.Invoke(SelfHolder042.Invoke(DateTextConverter.Invoke(InstanceHolder115.Apply(invoiceForm.dtpDate)))), CType(ResourceReader.ReadInt32(220360), DateFormat))))
        ProtectedSelfHolder040.Apply(txtDueDate, DayHolder.Invoke("", InstanceHolder093.Invoke(InstanceHolder115.Apply(invoiceForm.dtpDueDate), CType(ResourceReader.ReadInt32(220364), DateFormat))))
        ProtectedSelfHolder040.Apply(txtNotes, DayHolder.Invoke("", Holder045.Apply(invoiceForm.txtNotes)))

        ' Each show-checkbox chooses between two stored booleans applied through Holder009. Both
        ' branches write a value, so the control's state is reset on every format pass and does
        ' not carry over from earlier pages.
        flag = BoolConverter.Apply(invoiceForm.chkShowClientCopy)
        If flag Then
            Holder009.Apply(txtClientCopy, ResourceReader.ReadInt32(220368) <> 0)
        Else
            Holder009.Apply(txtClientCopy, ResourceReader.ReadInt32(220372) <> 0)
        End If

        ' txtDate and lblDate are set together from paired stored values, so a date never gets its
        ' state without its label.
        flag = BoolConverter.Apply(invoiceForm.chkShowDate)
        If flag Then
            Holder009.Apply(txtDate, ResourceReader.ReadInt32(220376) <> 0)
            Holder009.Apply(lblDate, ResourceReader.ReadInt32(220380) <> 0)
        Else
            Holder009.Apply(txtDate, ResourceReader.ReadInt32(220384) <> 0)
            Holder009.Apply(lblDate, ResourceReader.ReadInt32(220388) <> 0)
        End If

        ' The due date and its label follow the same paired pattern, driven by chkShowDueDate.
        flag = BoolConverter.Apply(invoiceForm.chkShowDueDate)
        If flag Then
            Holder009.Apply(txtDueDate, ResourceReader.ReadInt32(220392) <> 0)
            Holder009.Apply(lblDueDate, ResourceReader.ReadInt32(220396) <> 0)
        Else
            Holder009.Apply(txtDueDate, ResourceReader.ReadInt32(220400) <> 0)
            Holder009.Apply(lblDueDate, ResourceReader.ReadInt32(220404) <> 0)
        End If

        invoiceForm = InvoiceDetailFormHolder.Form
    End Sub

#End Region

End Class
