' Fills the title, company header and receipt fields of the arReceiptTax5x9 report when the report
' starts. It reads options and entries from the invoice screen held in
' ReportContext.ActiveDocument.InvoiceDetail, and company data from RecordStore.Product. One
' handler walks a fixed sequence: title, logo, company name, phone and e-mail strings, address,
' tax number, then the receipt, payment, date and remarks fields. The locals strPhone, strChequeNo
' and strBankName are built first and only later folded into other controls, so that order must be
' kept. Most flags, sizes, array sizes and indices come from ConstantTable and most text from
' StringTable2, so every choice below rests on those tables' entries.
Imports Support

Partial Public Class arReceiptTax5x9
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on the report's ReportStart event, so the values are in place before any section is
    ''' formatted. A control that no branch touches keeps whatever text, font or setting it already
    ''' had.
    ''' </summary>
    Private Sub FillReceiptTaxFields(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim strPhone As String
        Dim strEmail As String
        Dim strBankName As String
        Dim strChequeNo As String
        ' arrText is created afresh through StringArrayFactory for each composed line, so no
        ' layout sees slots left over from an earlier one.
        Dim arrText() As String
        Dim frm As frmInvoiceDetail
        ' blnFlag is a scratch Boolean reused through the method. Here it picks one of the two
        ' title tables; later it holds the logo test, the combined phone test, the City test and
        ' the first cheque test. The checkbox result is mapped to 1 or 0 and compared with a
        ' ConstantTable entry, so which checkbox state selects the first table depends on that
        ' entry.
        Dim blnFlag As Boolean = If(BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkAlternateTitle), 1, 0) = ConstantTable.ReadInt32(237144)

        If blnFlag Then
            ' The title type value minus a base from ConstantTable gives the case number. Each
            ' case sets the text of lblTitle and then its font, always with the font name from
            ' StringTable2 entry 295511 and a size and FontStyle read for that case. A result
            ' outside 0 to 8 matches no case, so lblTitle keeps its existing text and font.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cmbTitleType) - ConstantTable.ReadInt32(237148)
                Case 0
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61895))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237152), CType(ConstantTable.ReadInt32(237156), FontStyle)))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61924))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237160), CType(ConstantTable.ReadInt32(237164), FontStyle)))
                Case 2
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(287197))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237168), CType(ConstantTable.ReadInt32(237172), FontStyle)))
                Case 3
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62000))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237176), CType(ConstantTable.ReadInt32(237180), FontStyle)))
                Case 4
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62047))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237184), CType(ConstantTable.ReadInt32(237188), FontStyle)))
                Case 5
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325741))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237192), CType(ConstantTable.ReadInt32(237196), FontStyle)))
                Case 6
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62131))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237200), CType(ConstantTable.ReadInt32(237204), FontStyle)))
                Case 7
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62176))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237208), CType(ConstantTable.ReadInt32(237212), FontStyle)))
                Case 8
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62239))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237216), CType(ConstantTable.ReadInt32(237220), FontStyle)))
            End Select
        Else
            ' This table subtracts its own base (237224), not the one used above. Cases 0, 1,
            ' 2 and 5 show the same fixed strings as the first table. Cases 3, 4, 6, 7 and 8
            ' take the heading from the invoice screen's _headerBillOneTextBox instead.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cmbTitleType) - ConstantTable.ReadInt32(237224)
                Case 0
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61895))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237228), CType(ConstantTable.ReadInt32(237232), FontStyle)))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61924))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237236), CType(ConstantTable.ReadInt32(237240), FontStyle)))
                Case 2
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(287197))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237244), CType(ConstantTable.ReadInt32(237248), FontStyle)))
                Case 3
                    ' The box is read only once, when the report starts, so later edits to it on
                    ' the invoice screen do not reach this report run. These five cases differ
                    ' only in the font size and style they apply.
                    TextSetter.Invoke(lblTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237252), CType(ConstantTable.ReadInt32(237256), FontStyle)))
                Case 4
                    TextSetter.Invoke(lblTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237260), CType(ConstantTable.ReadInt32(237264), FontStyle)))
                Case 5
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325741))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237268), CType(ConstantTable.ReadInt32(237272), FontStyle)))
                Case 6
                    TextSetter.Invoke(lblTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237276), CType(ConstantTable.ReadInt32(237280), FontStyle)))
                Case 7
                    TextSetter.Invoke(lblTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237284), CType(ConstantTable.ReadInt32(237288), FontStyle)))
                Case 8
                    TextSetter.Invoke(lblTitle, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                    Holder0452.Invoke(lblTitle, FontFactory.Apply(StringTable2.GetString(295511), ConstantTable.ReadSingle(237292), CType(ConstantTable.ReadInt32(237296), FontStyle)))
            End Select
        End If

        'Company logo
        blnFlag = SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, RecordStore.Product.LogoFileName))
        Dim blnCheck As Boolean
        ' blnFlag is now the SlotHolder115 result for the product's LogoFileName after DayHolder
        ' joins it with DatabaseModule.MessageText. Only when this test passes and chkShowLogo is
        ' ticked does picLogo get the value that SelfHolder013 builds from that path. Every other
        ' path tries the StringTable2 entry 295691 path, with its own SlotHolder115 test, and
        ' falls back to LogoImageHolder.LogoImage when that test fails.
        If blnFlag Then
            blnCheck = BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkShowLogo)
            If blnCheck Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, RecordStore.Product.LogoFileName)))
                Holder009.Invoke(picLogo, ConstantTable.ReadInt32(237300) <> 0)
                ' Only this path calls PictureZoomSetter; the fallback paths call RouteHolder
                ' instead. This is also the only path that skips the four InstanceHolder126 calls,
                ' so the text boxes keep their existing settings when the product logo is shown.
                PictureZoomSetter.Invoke(picLogo)
            Else
                blnCheck = SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If blnCheck Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ConstantTable.ReadInt32(237304) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ConstantTable.ReadInt32(237308) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' When the product logo is not used, txtCompanyName, txtDetails, txtCompanyInfo
                ' and txtTaxNo each get an InstanceHolder108 value built from its own
                ' ConstantTable entry. This block and the one in the outer Else read different
                ' entries, so the two fallback cases can give the boxes different values.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Apply(ConstantTable.ReadSingle(237312)))
                InstanceHolder126.Invoke(txtDetails, InstanceHolder108.Apply(ConstantTable.ReadSingle(237316)))
                InstanceHolder126.Invoke(txtCompanyInfo, InstanceHolder108.Apply(ConstantTable.ReadSingle(237320)))
                InstanceHolder126.Invoke(txtTaxNo, InstanceHolder108.Apply(ConstantTable.ReadSingle(237324)))
            End If
        Else
            ' Same fallback as inside the If, reached when the LogoFileName test fails;
            ' chkShowLogo is not read on this path at all.
            blnCheck = SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If blnCheck Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ConstantTable.ReadInt32(237328) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ConstantTable.ReadInt32(237332) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Apply(ConstantTable.ReadSingle(237336)))
            InstanceHolder126.Invoke(txtDetails, InstanceHolder108.Apply(ConstantTable.ReadSingle(237340)))
            InstanceHolder126.Invoke(txtCompanyInfo, InstanceHolder108.Apply(ConstantTable.ReadSingle(237344)))
            InstanceHolder126.Invoke(txtTaxNo, InstanceHolder108.Apply(ConstantTable.ReadSingle(237348)))
        End If

        'Company name
        blnCheck = If(SlotHolder106.Apply(RecordStore.Product.CompanyTagline, "", ConstantTable.ReadInt32(237352) <> 0) = ConstantTable.ReadInt32(237356), 1, 0) = ConstantTable.ReadInt32(237360)
        ' The test above compares the SlotHolder106 result for CompanyTagline with ConstantTable
        ' entries. When it passes, the name line is built from an empty string, the company name,
        ' StringTable2 entry 344, the tagline and entry 24774, and the whole array goes to
        ' SharedHolder031; otherwise only the company name is shown. The size entry read for
        ' CreateStringArray must exceed every index entry, or the assignment throws
        ' IndexOutOfRangeException.
        If blnCheck Then
            arrText = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(237364))
            arrText(ConstantTable.ReadInt32(237368)) = ""
            arrText(ConstantTable.ReadInt32(237372)) = SelfHolder042.Apply(RecordStore.Product.CompanyName)
            arrText(ConstantTable.ReadInt32(237376)) = StringTable2.GetString(344)
            arrText(ConstantTable.ReadInt32(237380)) = RecordStore.Product.CompanyTagline
            arrText(ConstantTable.ReadInt32(237384)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(txtCompanyName, SharedHolder031.Apply(arrText))
        Else
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Apply("", SelfHolder042.Apply(RecordStore.Product.CompanyName)))
        End If

        'Phone numbers
        strPhone = String.Empty
        ' strPhone starts empty, so when none of the three tests below passes, the address blocks
        ' place an empty phone part. ShowContactLabels, mapped to 1 or 0, chooses between two sets
        ' of StringTable2 strings that go with the numbers; the three-step choice itself is the
        ' same in both branches.
        blnCheck = If(RecordStore.Product.ShowContactLabels, 1, 0) = ConstantTable.ReadInt32(237388)
        If blnCheck Then
            ' The tests are tried in turn. The first uses Phone and Mobile together with two
            ' strings through SharedHolder138, the second uses Phone alone and the third Mobile
            ' alone. VB's And evaluates both operands, so SlotHolder106 runs on both fields in
            ' every test, even when the first comparison already fails. The tests mix the
            ' If(...,1,0) form with plain comparisons against different ConstantTable entries, so
            ' changing one entry can change which test matches.
            blnFlag = If(SlotHolder106.Apply(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(237392) <> 0) = ConstantTable.ReadInt32(237396), 1, 0) = ConstantTable.ReadInt32(237400) And If(SlotHolder106.Apply(RecordStore.Product.Mobile, "", ConstantTable.ReadInt32(237404) <> 0) = ConstantTable.ReadInt32(237408), 1, 0) = ConstantTable.ReadInt32(237412)
            If blnFlag Then
                strPhone = SharedHolder138.Apply(StringTable2.GetString(295710), RecordStore.Product.Phone, StringTable2.GetString(295725), RecordStore.Product.Mobile)
            Else
                blnCheck = If(SlotHolder106.Apply(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(237416) <> 0) = ConstantTable.ReadInt32(237420), 1, 0) = ConstantTable.ReadInt32(237424) And SlotHolder106.Apply(RecordStore.Product.Mobile, "", ConstantTable.ReadInt32(237428) <> 0) = ConstantTable.ReadInt32(237432)
                If blnCheck Then
                    strPhone = DayHolder.Apply(StringTable2.GetString(295710), RecordStore.Product.Phone)
                Else
                    blnCheck = SlotHolder106.Apply(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(237436) <> 0) = ConstantTable.ReadInt32(237440) And If(SlotHolder106.Apply(RecordStore.Product.Mobile, "", ConstantTable.ReadInt32(237444) <> 0) = ConstantTable.ReadInt32(237448), 1, 0) = ConstantTable.ReadInt32(237452)
                    If blnCheck Then strPhone = DayHolder.Apply(StringTable2.GetString(295746), RecordStore.Product.Mobile)
                End If
            End If
        Else
            ' Same three-step choice as above, using entries 295765, 295780 and 295797 in place of
            ' 295710, 295725 and 295746.
            blnCheck = If(SlotHolder106.Apply(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(237456) <> 0) = ConstantTable.ReadInt32(237460), 1, 0) = ConstantTable.ReadInt32(237464) And If(SlotHolder106.Apply(RecordStore.Product.Mobile, "", ConstantTable.ReadInt32(237468) <> 0) = ConstantTable.ReadInt32(237472), 1, 0) = ConstantTable.ReadInt32(237476)
            If blnCheck Then
                strPhone = SharedHolder138.Apply(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Mobile)
            Else
                blnCheck = If(SlotHolder106.Apply(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(237480) <> 0) = ConstantTable.ReadInt32(237484), 1, 0) = ConstantTable.ReadInt32(237488) And SlotHolder106.Apply(RecordStore.Product.Mobile, "", ConstantTable.ReadInt32(237492) <> 0) = ConstantTable.ReadInt32(237496)
                If blnCheck Then
                    strPhone = DayHolder.Apply(StringTable2.GetString(295765), RecordStore.Product.Phone)
                Else
                    blnCheck = SlotHolder106.Apply(RecordStore.Product.Phone, "", ConstantTable.ReadInt32(237500) <> 0) = ConstantTable.ReadInt32(237504) And If(SlotHolder106.Apply(RecordStore.Product.Mobile, "", ConstantTable.ReadInt32(237508) <> 0) = ConstantTable.ReadInt32(237512), 1, 0) = ConstantTable.ReadInt32(237516)
                    If blnCheck Then strPhone = DayHolder.Apply(StringTable2.GetString(295797), RecordStore.Product.Mobile)
                End If
            End If
        End If

        'E-mail and website
        strEmail = String.Empty
        ' E-mail and website follow the phone pattern: both through SharedHolder138 with
        ' StringTable2 entry 130359 between them, then e-mail alone, then website alone. Each uses
        ' an empty leading string and there is no ShowContactLabels switch. strEmail stays empty
        ' when no test passes.
        blnCheck = If(SlotHolder106.Apply(RecordStore.Product.Email, "", ConstantTable.ReadInt32(237520) <> 0) = ConstantTable.ReadInt32(237524), 1, 0) = ConstantTable.ReadInt32(237528) And If(SlotHolder106.Apply(RecordStore.Product.Website, "", ConstantTable.ReadInt32(237532) <> 0) = ConstantTable.ReadInt32(237536), 1, 0) = ConstantTable.ReadInt32(237540)
        If blnCheck Then
            strEmail = SharedHolder138.Apply("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.Website)
        Else
            blnCheck = If(SlotHolder106.Apply(RecordStore.Product.Email, "", ConstantTable.ReadInt32(237544) <> 0) = ConstantTable.ReadInt32(237548), 1, 0) = ConstantTable.ReadInt32(237552) And SlotHolder106.Apply(RecordStore.Product.Website, "", ConstantTable.ReadInt32(237556) <> 0) = ConstantTable.ReadInt32(237560)
            If blnCheck Then
                strEmail = DayHolder.Apply("", RecordStore.Product.Email)
            Else
                blnCheck = SlotHolder106.Apply(RecordStore.Product.Email, "", ConstantTable.ReadInt32(237564) <> 0) = ConstantTable.ReadInt32(237568) And If(SlotHolder106.Apply(RecordStore.Product.Website, "", ConstantTable.ReadInt32(237572) <> 0) = ConstantTable.ReadInt32(237576), 1, 0) = ConstantTable.ReadInt32(237580)
                If blnCheck Then strEmail = DayHolder.Apply("", RecordStore.Product.Website)
            End If
        End If

        'Company address
        blnCheck = If(RecordStore.Product.ShowContactLabels, 1, 0) = ConstantTable.ReadInt32(237584)
        ' The address is built after strPhone because every layout puts strPhone in its last slot,
        ' after StringTable2 entry 130359. ShowContactLabels, and then a SlotHolder106 test of
        ' City against StringTable2 entry 109006, pick one of three layouts, and each sends its
        ' array through SharedHolder031 to txtDetails.
        If blnCheck Then
            blnFlag = SlotHolder106.Apply(SelfHolder042.Apply(RecordStore.Product.City), StringTable2.GetString(109006), ConstantTable.ReadInt32(237588) <> 0) = ConstantTable.ReadInt32(237592)
            ' The two layouts under ShowContactLabels differ in the strings placed between
            ' Address1, Address2, City and State (69591 then 69588 here, 69574, 69581 and 69588
            ' below). They also differ in whether Address1 passes through SelfHolder042 first.
            If blnFlag Then
                arrText = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(237596))
                arrText(ConstantTable.ReadInt32(237600)) = ""
                arrText(ConstantTable.ReadInt32(237604)) = RecordStore.Product.Address1
                arrText(ConstantTable.ReadInt32(237608)) = StringTable2.GetString(69591)
                arrText(ConstantTable.ReadInt32(237612)) = SelfHolder042.Apply(RecordStore.Product.Address2)
                arrText(ConstantTable.ReadInt32(237616)) = StringTable2.GetString(69588)
                arrText(ConstantTable.ReadInt32(237620)) = SelfHolder042.Apply(RecordStore.Product.City)
                arrText(ConstantTable.ReadInt32(237624)) = StringTable2.GetString(69588)
                arrText(ConstantTable.ReadInt32(237628)) = SelfHolder042.Apply(RecordStore.Product.State)
                arrText(ConstantTable.ReadInt32(237632)) = StringTable2.GetString(130359)
                arrText(ConstantTable.ReadInt32(237636)) = strPhone
                ProtectedSelfHolder040.Invoke(txtDetails, SharedHolder031.Apply(arrText))
            Else
                arrText = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(237640))
                arrText(ConstantTable.ReadInt32(237644)) = ""
                arrText(ConstantTable.ReadInt32(237648)) = SelfHolder042.Apply(RecordStore.Product.Address1)
                arrText(ConstantTable.ReadInt32(237652)) = StringTable2.GetString(69574)
                arrText(ConstantTable.ReadInt32(237656)) = SelfHolder042.Apply(RecordStore.Product.Address2)
                arrText(ConstantTable.ReadInt32(237660)) = StringTable2.GetString(69581)
                arrText(ConstantTable.ReadInt32(237664)) = SelfHolder042.Apply(RecordStore.Product.City)
                arrText(ConstantTable.ReadInt32(237668)) = StringTable2.GetString(69588)
                arrText(ConstantTable.ReadInt32(237672)) = SelfHolder042.Apply(RecordStore.Product.State)
                arrText(ConstantTable.ReadInt32(237676)) = StringTable2.GetString(130359)
                arrText(ConstantTable.ReadInt32(237680)) = strPhone
                ProtectedSelfHolder040.Invoke(txtDetails, SharedHolder031.Apply(arrText))
            End If
        Else
            ' Without contact labels, the same sequence of values is used with StringTable2 entry
            ' 69588 between every address part, and Address1 is used as stored.
            arrText = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(237684))
            arrText(ConstantTable.ReadInt32(237688)) = ""
            arrText(ConstantTable.ReadInt32(237692)) = RecordStore.Product.Address1
            arrText(ConstantTable.ReadInt32(237696)) = StringTable2.GetString(69588)
            arrText(ConstantTable.ReadInt32(237700)) = SelfHolder042.Apply(RecordStore.Product.Address2)
            arrText(ConstantTable.ReadInt32(237704)) = StringTable2.GetString(69588)
            arrText(ConstantTable.ReadInt32(237708)) = SelfHolder042.Apply(RecordStore.Product.City)
            arrText(ConstantTable.ReadInt32(237712)) = StringTable2.GetString(69588)
            arrText(ConstantTable.ReadInt32(237716)) = SelfHolder042.Apply(RecordStore.Product.State)
            arrText(ConstantTable.ReadInt32(237720)) = StringTable2.GetString(130359)
            arrText(ConstantTable.ReadInt32(237724)) = strPhone
            ProtectedSelfHolder040.Invoke(txtDetails, SharedHolder031.Apply(arrText))
        End If
        ' The tax number text is set here on every path; only the InstanceHolder126 call on
        ' txtTaxNo depends on the logo branch above.
        ProtectedSelfHolder040.Invoke(txtTaxNo, DayHolder.Apply("", RecordStore.Product.TaxNumber))

        'Receipt details from the invoice screen
        frm = ReportContext.ActiveDocument.InvoiceDetail
        ' From here on, every value comes from the invoice screen captured in frm, read once at
        ' report start. Receipt number, amount, amount in words and payment mode are copied across
        ' with only SelfHolder042 and DayHolder applied.
        ProtectedSelfHolder040.Invoke(txtReceiptNo, SelfHolder042.Apply(Holder045.Invoke(frm.txtReceiptNo)))
        ProtectedSelfHolder040.Invoke(txtAmount, DayHolder.Apply("", SelfHolder042.Apply(Holder045.Invoke(frm._grandTotalTextBox))))
        ProtectedSelfHolder040.Invoke(txtAmountInWords, DayHolder.Apply("", SelfHolder042.Apply(Holder045.Invoke(frm.txtAmountInWords))))
        ProtectedSelfHolder040.Invoke(txtPaymentMode, DayHolder.Apply("", Holder045.Invoke(frm.cmbPaymentMode)))
        ' Cheque number and bank name go into locals first, because they are adjusted below and
        ' then used by txtPaymentDetails.
        strChequeNo = SelfHolder042.Apply(Holder045.Invoke(frm.txtChequeNo))
        strBankName = SelfHolder042.Apply(Holder045.Invoke(frm.txtBankName))
        ' chkCheque picks which StringTable2 strings are placed with the cheque number and bank
        ' name: 327491 and 295780 when ticked, 327508 and 327523 otherwise. Each value is changed
        ' only when its own SlotHolder106 test passes; otherwise the plain value is kept and still
        ' passed on.
        blnCheck = BoolConverter.Invoke(frm.chkCheque)
        If blnCheck Then
            blnFlag = If(SlotHolder106.Apply(strChequeNo, "", ConstantTable.ReadInt32(237728) <> 0) = ConstantTable.ReadInt32(237732), 1, 0) = ConstantTable.ReadInt32(237736)
            If blnFlag Then strChequeNo = DayHolder.Apply(StringTable2.GetString(327491), strChequeNo)
            blnCheck = If(SlotHolder106.Apply(strBankName, "", ConstantTable.ReadInt32(237740) <> 0) = ConstantTable.ReadInt32(237744), 1, 0) = ConstantTable.ReadInt32(237748)
            If blnCheck Then strBankName = DayHolder.Apply(StringTable2.GetString(295780), strBankName)
        Else
            blnCheck = If(SlotHolder106.Apply(strChequeNo, "", ConstantTable.ReadInt32(237752) <> 0) = ConstantTable.ReadInt32(237756), 1, 0) = ConstantTable.ReadInt32(237760)
            If blnCheck Then strChequeNo = DayHolder.Apply(StringTable2.GetString(327508), strChequeNo)
            blnCheck = If(SlotHolder106.Apply(strBankName, "", ConstantTable.ReadInt32(237764) <> 0) = ConstantTable.ReadInt32(237768), 1, 0) = ConstantTable.ReadInt32(237772)
            If blnCheck Then strBankName = DayHolder.Apply(StringTable2.GetString(327523), strBankName)
        End If
        ' txtPaymentDetails is filled from the remark box and the adjusted cheque and bank strings
        ' only when the SlotHolder078 test on the grand total value passes; otherwise it keeps its
        ' existing text. This must stay after the cheque block so that the adjusted strings are
        ' used.
        blnCheck = SlotHolder078.Apply(PloverHolder.Invoke(frm._grandTotalTextBox), CObj(ConstantTable.ReadInt32(237776)), ConstantTable.ReadInt32(237780) <> 0)
        If blnCheck Then ProtectedSelfHolder040.Invoke(txtPaymentDetails, InstanceHolder095.Apply(Holder045.Invoke(frm._remarkTextBox), strChequeNo, strBankName))
        ' The receipt date goes through DateTextConverter, SelfHolder042 and ValueToDateConverter
        ' before it is formatted. The cheque date below is formatted directly from the picker.
        ' Each uses its own DateFormat entry.
        ProtectedSelfHolder040.Invoke(txtReceiptDate, DayHolder.Apply("", InstanceHolder093.Apply(ValueToDateConverter.Invoke(SelfHolder042.Apply(DateTextConverter.Invoke(InstanceHolder115.Invoke(frm.dtpReceiptDate)))), CType(ConstantTable.ReadInt32(237784), DateFormat))))
        ProtectedSelfHolder040.Invoke(txtChequeDate, DayHolder.Apply("", InstanceHolder093.Apply(InstanceHolder115.Invoke(frm._datePaidPicker), CType(ConstantTable.ReadInt32(237788), DateFormat))))

        ' When the test on txtRemarks passes, the remark text is copied to the report's txtRemarks
        ' and frm.lblRemarks gets one visibility flag. Otherwise only the flag changes and
        ' txtRemarks keeps its existing text. The visibility call acts on the label of the invoice
        ' screen, not on a report control.
        blnCheck = If(SlotHolder106.Apply(Holder045.Invoke(frm.txtRemarks), "", ConstantTable.ReadInt32(237792) <> 0) = ConstantTable.ReadInt32(237796), 1, 0) = ConstantTable.ReadInt32(237800)
        If blnCheck Then
            ControlVisibilitySetter.Invoke(frm.lblRemarks, ConstantTable.ReadInt32(237804) <> 0)
            ProtectedSelfHolder040.Invoke(txtRemarks, DayHolder.Apply("", Holder045.Invoke(frm.txtRemarks)))
        Else
            ControlVisibilitySetter.Invoke(frm.lblRemarks, ConstantTable.ReadInt32(237808) <> 0)
        End If

        ' chkShowDate only passes Boolean flags through Holder009 for txtReceiptDate and
        ' lblReceiptDate, each flag from its own ConstantTable entry. The date text is set above
        ' in both cases, so this choice never changes its value.
        blnCheck = BoolConverter.Invoke(frm.chkShowDate)
        If blnCheck Then
            Holder009.Invoke(txtReceiptDate, ConstantTable.ReadInt32(237812) <> 0)
            Holder009.Invoke(lblReceiptDate, ConstantTable.ReadInt32(237816) <> 0)
        Else
            Holder009.Invoke(txtReceiptDate, ConstantTable.ReadInt32(237820) <> 0)
            Holder009.Invoke(lblReceiptDate, ConstantTable.ReadInt32(237824) <> 0)
        End If

        ' Same for txtChequeDate and lblChequeDate. The four flags come from separate
        ' ConstantTable entries, so the field and its label need not get the same value.
        blnCheck = BoolConverter.Invoke(frm.chkShowChequeDate)
        If blnCheck Then
            Holder009.Invoke(txtChequeDate, ConstantTable.ReadInt32(237828) <> 0)
            Holder009.Invoke(lblChequeDate, ConstantTable.ReadInt32(237832) <> 0)
        Else
            Holder009.Invoke(txtChequeDate, ConstantTable.ReadInt32(237836) <> 0)
            Holder009.Invoke(lblChequeDate, ConstantTable.ReadInt32(237840) <> 0)
        End If
        frm = InvoiceDetailFormHolder.Form
    End Sub

End Class
