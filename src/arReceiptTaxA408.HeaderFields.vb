' Fills in the receipt's page header each time that section is formatted. It reads the active
' document's invoice form, the stored company defaults, and a table of constants and strings. One
' handler runs a fixed sequence. First it styles the total-net symbol, then it picks the VAT
' header label and a logo source. Next it builds the company name, phone, fax and address text.
' Last it copies the customer, date and time fields and applies the show checkboxes. The phone and
' fax strings are built before the address that uses them, and any control written only under a
' condition keeps its earlier value when that condition fails.
Imports Support

Partial Public Class arReceiptTaxA408
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on each Format event of PageHeaderSection, so every header is rebuilt from the current
    ''' form and defaults rather than from values kept between calls.
    ''' </summary>
    Private Sub FormatReceiptDetail(ByVal sender As Object, ByVal eArgs As EventArgs) Handles PageHeaderSection.Format
        Dim strPhones As String
        Dim strFaxes As String
        ' Reused for two separate joins, the company name and then the address; each use creates a
        ' fresh array before filling it.
        Dim parts As String()
        Dim frm As frmInvoiceDetail
        ' blnCondition and blnFlag are both reused for many unrelated tests, so each is reassigned
        ' right before the If that reads it.
        Dim blnCondition As Boolean

        ' The Boolean is mapped to 1 or 0 and compared with a constant, so which table runs for a
        ' given UseLocalLayout value depends on that constant.
        blnCondition = (If(BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceForm.UseLocalLayout), 1, 0) = ConstantTable.ReadInt32(270280))
        If blnCondition Then
            ' The selector is the currency-digit value minus a constant offset, so cases 0 to 5
            ' cover six consecutive values from that offset. For example, a value equal to offset
            ' plus 1 runs Case 1. Any value outside that range matches no case, and both total-net
            ' controls keep what they held before.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceForm.CurrencyDigits) - ConstantTable.ReadInt32(270284)
                Case 0
                    ' In this table the symbol text is a fixed string chosen per case. The other
                    ' table uses the document's currency code instead, except in case 2.
                    TextSetter.Invoke(txtTotalNetSymbol, StringTable2.GetString(62000))
                    ' Every case builds the font from the same family string, 295511. Each case
                    ' reads its own Single and Integer constants, so cases can differ only in
                    ' those two arguments.
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270288), ConstantTable.ReadInt32(270292)))
                    ' txtTotalNet is emptied in every case except 2, so text written by case 2 on
                    ' an earlier format does not carry over.
                    TextSetter.Invoke(txtTotalNet, "")
                    ' InstanceHolder108 converts the per-case Single constant before it reaches
                    ' ReportControlHeightSetter.
                    ReportControlHeightSetter.Invoke(txtTotalNetSymbol, InstanceHolder108.Execute(ConstantTable.ReadSingle(270296)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270300))
                Case 1
                    TextSetter.Invoke(txtTotalNetSymbol, StringTable2.GetString(328012))
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270304), ConstantTable.ReadInt32(270308)))
                    TextSetter.Invoke(txtTotalNet, "")
                    ReportControlHeightSetter.Invoke(txtTotalNetSymbol, InstanceHolder108.Execute(ConstantTable.ReadSingle(270312)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270316))
                Case 2
                    ' Case 2 is the only case that writes text into txtTotalNet. It also skips
                    ' ReportControlHeightSetter, so that setting on txtTotalNetSymbol stays as it was. This
                    ' case is the same in both tables.
                    TextSetter.Invoke(txtTotalNetSymbol, StringTable2.GetString(62108))
                    TextSetter.Invoke(txtTotalNet, StringTable2.GetString(324404))
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270320), ConstantTable.ReadInt32(270324)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270328))
                Case 3
                    TextSetter.Invoke(txtTotalNetSymbol, StringTable2.GetString(62131))
                    TextSetter.Invoke(txtTotalNet, "")
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270332), ConstantTable.ReadInt32(270336)))
                    ReportControlHeightSetter.Invoke(txtTotalNetSymbol, InstanceHolder108.Execute(ConstantTable.ReadSingle(270340)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270344))
                Case 4
                    TextSetter.Invoke(txtTotalNetSymbol, StringTable2.GetString(328075))
                    TextSetter.Invoke(txtTotalNet, "")
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270348), ConstantTable.ReadInt32(270352)))
                    ReportControlHeightSetter.Invoke(txtTotalNetSymbol, InstanceHolder108.Execute(ConstantTable.ReadSingle(270356)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270360))
                Case 5
                    TextSetter.Invoke(txtTotalNetSymbol, StringTable2.GetString(325796))
                    TextSetter.Invoke(txtTotalNet, "")
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270364), ConstantTable.ReadInt32(270368)))
                    ReportControlHeightSetter.Invoke(txtTotalNetSymbol, InstanceHolder108.Execute(ConstantTable.ReadSingle(270372)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270376))
            End Select
        Else
            ' This table has the same shape as the first but its own offset and constants. The
            ' same currency-digit value can therefore land on different cases depending on the
            ' layout flag.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceForm.CurrencyDigits) - ConstantTable.ReadInt32(270380)
                Case 0
                    ' Holder045 reads the form's currency code, and SelfHolder042 converts it
                    ' before it becomes the symbol text. Cases 0, 1, 3, 4 and 5 all show that
                    ' code.
                    TextSetter.Invoke(txtTotalNetSymbol, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.CurrencyCode)))
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270384), ConstantTable.ReadInt32(270388)))
                    TextSetter.Invoke(txtTotalNet, "")
                    ReportControlHeightSetter.Invoke(txtTotalNetSymbol, InstanceHolder108.Execute(ConstantTable.ReadSingle(270392)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270396))
                Case 1
                    TextSetter.Invoke(txtTotalNetSymbol, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.CurrencyCode)))
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270400), ConstantTable.ReadInt32(270404)))
                    TextSetter.Invoke(txtTotalNet, "")
                    ReportControlHeightSetter.Invoke(txtTotalNetSymbol, InstanceHolder108.Execute(ConstantTable.ReadSingle(270408)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270412))
                Case 2
                    TextSetter.Invoke(txtTotalNetSymbol, StringTable2.GetString(62108))
                    TextSetter.Invoke(txtTotalNet, StringTable2.GetString(324404))
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270416), ConstantTable.ReadInt32(270420)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270424))
                Case 3
                    TextSetter.Invoke(txtTotalNetSymbol, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.CurrencyCode)))
                    TextSetter.Invoke(txtTotalNet, "")
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270428), ConstantTable.ReadInt32(270432)))
                    ReportControlHeightSetter.Invoke(txtTotalNetSymbol, InstanceHolder108.Execute(ConstantTable.ReadSingle(270436)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270440))
                Case 4
                    TextSetter.Invoke(txtTotalNetSymbol, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.CurrencyCode)))
                    TextSetter.Invoke(txtTotalNet, "")
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270444), ConstantTable.ReadInt32(270448)))
                    ReportControlHeightSetter.Invoke(txtTotalNetSymbol, InstanceHolder108.Execute(ConstantTable.ReadSingle(270452)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270456))
                Case 5
                    TextSetter.Invoke(txtTotalNetSymbol, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.CurrencyCode)))
                    TextSetter.Invoke(txtTotalNet, "")
                    Holder0452.Invoke(txtTotalNetSymbol, FontFactory.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(270460), ConstantTable.ReadInt32(270464)))
                    ReportControlHeightSetter.Invoke(txtTotalNetSymbol, InstanceHolder108.Execute(ConstantTable.ReadSingle(270468)))
                    Holder017.Invoke(txtTotalNetSymbol, ConstantTable.ReadInt32(270472))
            End Select
        End If

        ' SlotHolder106 gets the customer code, an empty string and a Boolean from a constant.
        ' Holder009 is applied to txtHeaderRecTax only when the result equals the constant;
        ' otherwise that control is left untouched.
        blnCondition = SlotHolder106.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtCode), "", ConstantTable.ReadInt32(270476) <> 0) = ConstantTable.ReadInt32(270480)
        If blnCondition Then Holder009.Invoke(txtHeaderRecTax, ConstantTable.ReadInt32(270484) <> 0)

        ' VB's And evaluates both operands, so the label read and trim run even when _reportFlags
        ' does not match. The trimmed label is used only for the test; the untrimmed value is what
        ' gets written.
        blnCondition = (_reportFlags = ConstantTable.ReadInt32(270488)) And (If(SlotHolder106.Execute(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtVatLabel)), "", ConstantTable.ReadInt32(270492) <> 0) = ConstantTable.ReadInt32(270496), 1, 0) = ConstantTable.ReadInt32(270500))
        If blnCondition Then
            TextSetter.Invoke(txtHeaderFPA, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtVatLabel))
        Else
            ' This test is reached only when the first one fails. It compares _reportFlags with a
            ' different constant and tests the alternate label the same way. If both tests fail,
            ' txtHeaderFPA is not written at all.
            blnCondition = (If(_reportFlags = ConstantTable.ReadInt32(270504), 1, 0) = ConstantTable.ReadInt32(270508)) And (If(SlotHolder106.Execute(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtVatLabelAlt)), "", ConstantTable.ReadInt32(270512) <> 0) = ConstantTable.ReadInt32(270516), 1, 0) = ConstantTable.ReadInt32(270520))
            If blnCondition Then TextSetter.Invoke(txtHeaderFPA, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtVatLabelAlt))
        End If

        ' The logo path is DayHolder of the message text and the stored LogoPath. The same
        ' expression is rebuilt for the load below instead of being kept in a variable, so both
        ' must change together.
        blnCondition = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Defaults.LogoPath))
        Dim blnFlag As Boolean
        If blnCondition Then
            ' The custom logo is used only when the path check passed and chkCustomLogo is set.
            ' Otherwise control falls to the same two-step fallback used when the path check
            ' fails.
            blnFlag = BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceForm.chkCustomLogo)
            If blnFlag Then
                ' SelfHolder013 is called on the path that just passed SlotHolder115, and its
                ' result is handed to InstanceHolder113 for picLogo.
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Defaults.LogoPath)))
                Holder009.Invoke(picLogo, ConstantTable.ReadInt32(270524) <> 0)
                ' Only the custom-logo path calls PictureZoomSetter. Every other logo path calls
                ' RouteHolder.
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' The fallback tries a path built from the fixed string 295691 first. Only if that
                ' check also fails does it use LogoImageHolder.LogoImage.
                blnFlag = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If blnFlag Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ConstantTable.ReadInt32(270528) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    ' LogoImageHolder.LogoImage needs no path check, so this branch assigns
                    ' picLogo whenever both path checks fail.
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ConstantTable.ReadInt32(270532) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' These four calls run only on the non-custom logo routes. With a custom logo, the
                ' company text controls keep their earlier setting.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Execute(ConstantTable.ReadSingle(270536)))
                InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Execute(ConstantTable.ReadSingle(270540)))
                InstanceHolder126.Invoke(txtCompanyInfo, InstanceHolder108.Execute(ConstantTable.ReadSingle(270544)))
                InstanceHolder126.Invoke(txtCompanyTaxId, InstanceHolder108.Execute(ConstantTable.ReadSingle(270548)))
            End If
        Else
            ' This mirrors the inner fallback above, but the four calls after it read separate
            ' constants. The layout after a failed LogoPath check can therefore differ from the
            ' one after an unchecked custom logo.
            blnFlag = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If blnFlag Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ConstantTable.ReadInt32(270552) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ConstantTable.ReadInt32(270556) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Execute(ConstantTable.ReadSingle(270560)))
            InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Execute(ConstantTable.ReadSingle(270564)))
            InstanceHolder126.Invoke(txtCompanyInfo, InstanceHolder108.Execute(ConstantTable.ReadSingle(270568)))
            InstanceHolder126.Invoke(txtCompanyTaxId, InstanceHolder108.Execute(ConstantTable.ReadSingle(270572)))
        End If

        ' When the title check matches, the name is joined by SharedHolder031 from five slots.
        ' They hold an empty string, the converted name, string 344, the title and string 24774.
        ' Slot indexes and array size come from constants, so every index must stay below that
        ' size.
        blnFlag = (If(SlotHolder106.Execute(RecordStore.Defaults.CompanyTitle, "", ConstantTable.ReadInt32(270576) <> 0) = ConstantTable.ReadInt32(270580), 1, 0) = ConstantTable.ReadInt32(270584))
        If blnFlag Then
            parts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(270588))
            parts(ConstantTable.ReadInt32(270592)) = ""
            parts(ConstantTable.ReadInt32(270596)) = SelfHolder042.Execute(RecordStore.Defaults.CompanyName)
            parts(ConstantTable.ReadInt32(270600)) = StringTable2.GetString(344)
            parts(ConstantTable.ReadInt32(270604)) = RecordStore.Defaults.CompanyTitle
            parts(ConstantTable.ReadInt32(270608)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(txtCompanyName, SharedHolder031.Execute(parts))
        Else
            ' Without a title, only the converted company name is used, passed to DayHolder with
            ' an empty prefix.
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Execute("", SelfHolder042.Execute(RecordStore.Defaults.CompanyName)))
        End If

        ' Starts empty and stays empty when none of the three phone tests holds; the address below
        ' still appends it.
        strPhones = String.Empty
        ' ShowPhones only chooses which set of prefix strings labels the numbers; both branches
        ' run the same three tests in the same order.
        blnFlag = (If(RecordStore.Defaults.ShowPhones, 1, 0) = ConstantTable.ReadInt32(270612))
        If blnFlag Then
            ' Each phone gets one of two kinds of test. One compares SlotHolder106's result
            ' directly; the other maps that comparison to 1 or 0 and compares again. The first
            ' test uses the mapped kind for both phones, the next two mix one of each, and only
            ' the first test that holds sets strPhones.
            blnCondition = (If(SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ConstantTable.ReadInt32(270616) <> 0) = ConstantTable.ReadInt32(270620), 1, 0) = ConstantTable.ReadInt32(270624)) And (If(SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ConstantTable.ReadInt32(270628) <> 0) = ConstantTable.ReadInt32(270632), 1, 0) = ConstantTable.ReadInt32(270636))
            If blnCondition Then
                ' SharedHolder138 joins prefix 295710, Phone1, prefix 295725 and Phone2 in that
                ' order.
                strPhones = SharedHolder138.Execute(StringTable2.GetString(295710), RecordStore.Defaults.Phone1, StringTable2.GetString(295725), RecordStore.Defaults.Phone2)
            Else
                blnFlag = (If(SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ConstantTable.ReadInt32(270640) <> 0) = ConstantTable.ReadInt32(270644), 1, 0) = ConstantTable.ReadInt32(270648)) And (SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ConstantTable.ReadInt32(270652) <> 0) = ConstantTable.ReadInt32(270656))
                If blnFlag Then
                    strPhones = DayHolder.Execute(StringTable2.GetString(295710), RecordStore.Defaults.Phone1)
                Else
                    blnFlag = (SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ConstantTable.ReadInt32(270660) <> 0) = ConstantTable.ReadInt32(270664)) And (If(SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ConstantTable.ReadInt32(270668) <> 0) = ConstantTable.ReadInt32(270672), 1, 0) = ConstantTable.ReadInt32(270676))
                    ' When only this test holds, Phone2 gets its own prefix, 295746, not the one
                    ' it gets when joined with Phone1.
                    If blnFlag Then strPhones = DayHolder.Execute(StringTable2.GetString(295746), RecordStore.Defaults.Phone2)
                End If
            End If
        Else
            blnFlag = (If(SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ConstantTable.ReadInt32(270680) <> 0) = ConstantTable.ReadInt32(270684), 1, 0) = ConstantTable.ReadInt32(270688)) And (If(SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ConstantTable.ReadInt32(270692) <> 0) = ConstantTable.ReadInt32(270696), 1, 0) = ConstantTable.ReadInt32(270700))
            If blnFlag Then
                ' Same three tests as above, but with the prefix set 295765, 295780 and 295797.
                strPhones = SharedHolder138.Execute(StringTable2.GetString(295765), RecordStore.Defaults.Phone1, StringTable2.GetString(295780), RecordStore.Defaults.Phone2)
            Else
                blnFlag = (If(SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ConstantTable.ReadInt32(270704) <> 0) = ConstantTable.ReadInt32(270708), 1, 0) = ConstantTable.ReadInt32(270712)) And (SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ConstantTable.ReadInt32(270716) <> 0) = ConstantTable.ReadInt32(270720))
                If blnFlag Then
                    strPhones = DayHolder.Execute(StringTable2.GetString(295765), RecordStore.Defaults.Phone1)
                Else
                    blnFlag = (SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ConstantTable.ReadInt32(270724) <> 0) = ConstantTable.ReadInt32(270728)) And (If(SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ConstantTable.ReadInt32(270732) <> 0) = ConstantTable.ReadInt32(270736), 1, 0) = ConstantTable.ReadInt32(270740))
                    If blnFlag Then strPhones = DayHolder.Execute(StringTable2.GetString(295797), RecordStore.Defaults.Phone2)
                End If
            End If
        End If

        ' Faxes follow the same three-test pattern as phones, with no ShowPhones switch and an
        ' empty leading prefix. Two faxes are joined with separator 130359.
        strFaxes = String.Empty
        blnFlag = (If(SlotHolder106.Execute(RecordStore.Defaults.Fax1, "", ConstantTable.ReadInt32(270744) <> 0) = ConstantTable.ReadInt32(270748), 1, 0) = ConstantTable.ReadInt32(270752)) And (If(SlotHolder106.Execute(RecordStore.Defaults.Fax2, "", ConstantTable.ReadInt32(270756) <> 0) = ConstantTable.ReadInt32(270760), 1, 0) = ConstantTable.ReadInt32(270764))
        If blnFlag Then
            strFaxes = SharedHolder138.Execute("", RecordStore.Defaults.Fax1, StringTable2.GetString(130359), RecordStore.Defaults.Fax2)
        Else
            blnFlag = (If(SlotHolder106.Execute(RecordStore.Defaults.Fax1, "", ConstantTable.ReadInt32(270768) <> 0) = ConstantTable.ReadInt32(270772), 1, 0) = ConstantTable.ReadInt32(270776)) And (SlotHolder106.Execute(RecordStore.Defaults.Fax2, "", ConstantTable.ReadInt32(270780) <> 0) = ConstantTable.ReadInt32(270784))
            If blnFlag Then
                strFaxes = DayHolder.Execute("", RecordStore.Defaults.Fax1)
            Else
                blnFlag = (SlotHolder106.Execute(RecordStore.Defaults.Fax1, "", ConstantTable.ReadInt32(270788) <> 0) = ConstantTable.ReadInt32(270792)) And (If(SlotHolder106.Execute(RecordStore.Defaults.Fax2, "", ConstantTable.ReadInt32(270796) <> 0) = ConstantTable.ReadInt32(270800), 1, 0) = ConstantTable.ReadInt32(270804))
                If blnFlag Then strFaxes = DayHolder.Execute("", RecordStore.Defaults.Fax2)
            End If
        End If

        ' ShowPhones is read again here, this time to choose the address layout, independently of
        ' the phone prefixes chosen above.
        blnFlag = (If(RecordStore.Defaults.ShowPhones, 1, 0) = ConstantTable.ReadInt32(270808))
        If blnFlag Then
            ' SlotHolder106 compares the converted city with the fixed string 109006. Its result
            ' picks between two layouts that differ in the separators placed between address,
            ' number, city and post code.
            blnCondition = SlotHolder106.Execute(SelfHolder042.Execute(RecordStore.Defaults.City), StringTable2.GetString(109006), ConstantTable.ReadInt32(270812) <> 0) = ConstantTable.ReadInt32(270816)
            If blnCondition Then
                ' All three layouts fill the same ten slots in the same order. The order is empty,
                ' address, separator, number, separator, city, separator, post code, separator
                ' 130359, strPhones. Indexes and array size come from constants.
                parts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(270820))
                parts(ConstantTable.ReadInt32(270824)) = ""
                parts(ConstantTable.ReadInt32(270828)) = RecordStore.Defaults.Address
                parts(ConstantTable.ReadInt32(270832)) = StringTable2.GetString(69591)
                parts(ConstantTable.ReadInt32(270836)) = SelfHolder042.Execute(RecordStore.Defaults.Number)
                parts(ConstantTable.ReadInt32(270840)) = StringTable2.GetString(69588)
                parts(ConstantTable.ReadInt32(270844)) = SelfHolder042.Execute(RecordStore.Defaults.City)
                parts(ConstantTable.ReadInt32(270848)) = StringTable2.GetString(69588)
                parts(ConstantTable.ReadInt32(270852)) = SelfHolder042.Execute(RecordStore.Defaults.PostCode)
                parts(ConstantTable.ReadInt32(270856)) = StringTable2.GetString(130359)
                parts(ConstantTable.ReadInt32(270860)) = strPhones
                ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Execute(parts))
            Else
                parts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(270864))
                parts(ConstantTable.ReadInt32(270868)) = ""
                ' Only this layout passes Address through SelfHolder042; the other two use
                ' RecordStore.Defaults.Address as it is.
                parts(ConstantTable.ReadInt32(270872)) = SelfHolder042.Execute(RecordStore.Defaults.Address)
                parts(ConstantTable.ReadInt32(270876)) = StringTable2.GetString(69574)
                parts(ConstantTable.ReadInt32(270880)) = SelfHolder042.Execute(RecordStore.Defaults.Number)
                parts(ConstantTable.ReadInt32(270884)) = StringTable2.GetString(69581)
                parts(ConstantTable.ReadInt32(270888)) = SelfHolder042.Execute(RecordStore.Defaults.City)
                parts(ConstantTable.ReadInt32(270892)) = StringTable2.GetString(69588)
                parts(ConstantTable.ReadInt32(270896)) = SelfHolder042.Execute(RecordStore.Defaults.PostCode)
                parts(ConstantTable.ReadInt32(270900)) = StringTable2.GetString(130359)
                parts(ConstantTable.ReadInt32(270904)) = strPhones
                ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Execute(parts))
            End If
        Else
            ' Without ShowPhones, every separator between the address parts is string 69588, and
            ' strPhones is still appended after 130359.
            parts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(270908))
            parts(ConstantTable.ReadInt32(270912)) = ""
            parts(ConstantTable.ReadInt32(270916)) = RecordStore.Defaults.Address
            parts(ConstantTable.ReadInt32(270920)) = StringTable2.GetString(69588)
            parts(ConstantTable.ReadInt32(270924)) = SelfHolder042.Execute(RecordStore.Defaults.Number)
            parts(ConstantTable.ReadInt32(270928)) = StringTable2.GetString(69588)
            parts(ConstantTable.ReadInt32(270932)) = SelfHolder042.Execute(RecordStore.Defaults.City)
            parts(ConstantTable.ReadInt32(270936)) = StringTable2.GetString(69588)
            parts(ConstantTable.ReadInt32(270940)) = SelfHolder042.Execute(RecordStore.Defaults.PostCode)
            parts(ConstantTable.ReadInt32(270944)) = StringTable2.GetString(130359)
            parts(ConstantTable.ReadInt32(270948)) = strPhones
            ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Execute(parts))
        End If

        ' The Or lets the fax text be appended when either fax test holds. It reads txtAddress
        ' back through TextConverter, so it must run after the address is written above. Moved
        ' earlier, the address write would replace the appended faxes.
        blnFlag = (If(SlotHolder106.Execute(RecordStore.Defaults.Fax1, "", ConstantTable.ReadInt32(270952) <> 0) = ConstantTable.ReadInt32(270956), 1, 0) = ConstantTable.ReadInt32(270960)) Or (If(SlotHolder106.Execute(RecordStore.Defaults.Fax2, "", ConstantTable.ReadInt32(270964) <> 0) = ConstantTable.ReadInt32(270968), 1, 0) = ConstantTable.ReadInt32(270972))
        If blnFlag Then ProtectedSelfHolder040.Invoke(txtAddress, InstanceHolder095.Execute(TextConverter.Invoke(txtAddress), StringTable2.GetString(130359), strFaxes))
        ' Tax info is written unconditionally, with an empty prefix.
        ProtectedSelfHolder040.Invoke(txtCompanyTaxId, DayHolder.Execute("", RecordStore.Defaults.TaxInfo))

        ' The customer fields below read through frm, taken once from the active document's
        ' invoice form.
        frm = ReportContext.ActiveDocument.InvoiceForm
        ProtectedSelfHolder040.Invoke(txtName, SelfHolder042.Execute(Holder045.Invoke(frm.txtName)))
        ' lblName gets the same name text as txtName, through LateBoundTextSetter instead of
        ' ProtectedSelfHolder040.
        LateBoundTextSetter.Invoke(lblName, SelfHolder042.Execute(Holder045.Invoke(frm.txtName)))
        ProtectedSelfHolder040.Invoke(txtCode, SelfHolder042.Execute(Holder045.Invoke(frm.txtCode)))
        ' SlotHolder078 tests the PloverHolder value of the title field against a constant. When
        ' the test fails, txtTitle is set to empty instead of keeping its earlier text.
        blnFlag = SlotHolder078.Execute(PloverHolder.Invoke(frm.txtTitle), ConstantTable.ReadInt32(270976), ConstantTable.ReadInt32(270980) <> 0)
        If blnFlag Then
            ProtectedSelfHolder040.Invoke(txtTitle, SelfHolder042.Execute(Holder045.Invoke(frm.txtTitle)))
        Else
            ProtectedSelfHolder040.Invoke(txtTitle, "")
        End If
        ' City, area, tax id, profession, tax office and number all pass through DayHolder with an
        ' empty prefix. Only city and area are first converted by SelfHolder042.
        ProtectedSelfHolder040.Invoke(txtCity, DayHolder.Execute("", SelfHolder042.Execute(Holder045.Invoke(frm.txtCity))))
        ProtectedSelfHolder040.Invoke(txtArea, DayHolder.Execute("", SelfHolder042.Execute(Holder045.Invoke(frm.txtArea))))
        ProtectedSelfHolder040.Invoke(txtTaxId, DayHolder.Execute("", Holder045.Invoke(frm.txtTaxId)))
        ' txtCustomerAddress depends on a test of the city field, not the address field. With no
        ' Else, it keeps its earlier text when the test fails.
        blnFlag = SlotHolder078.Execute(PloverHolder.Invoke(frm.txtCity), ConstantTable.ReadInt32(270984), ConstantTable.ReadInt32(270988) <> 0)
        If blnFlag Then ProtectedSelfHolder040.Invoke(txtCustomerAddress, Holder045.Invoke(frm.txtAddress))
        ProtectedSelfHolder040.Invoke(txtProfession, DayHolder.Execute("", Holder045.Invoke(frm.txtProfession)))
        ProtectedSelfHolder040.Invoke(txtTaxOffice, DayHolder.Execute("", Holder045.Invoke(frm.txtTaxOffice)))
        ' The date makes a round trip. InstanceHolder115 reads the picker, DateTextConverter and
        ' SelfHolder042 turn it into text, and ValueToDateConverter turns it back.
        ' InstanceHolder093 then applies a constant before DayHolder. The time below skips the
        ' text round trip.
        ProtectedSelfHolder040.Invoke(txtDate, DayHolder.Execute("", InstanceHolder093.Execute(ValueToDateConverter.Invoke(SelfHolder042.Execute(DateTextConverter.Invoke(InstanceHolder115.Invoke(frm.dtpDate)))), ConstantTable.ReadInt32(270992))))
        ProtectedSelfHolder040.Invoke(txtTime, DayHolder.Execute("", InstanceHolder093.Execute(InstanceHolder115.Invoke(frm.dtpTime), ConstantTable.ReadInt32(270996))))
        ProtectedSelfHolder040.Invoke(txtNumber, DayHolder.Execute("", Holder045.Invoke(frm.txtNumber)))

        ' Each checkbox picks one of two constants for Holder009. chkShowName acts only on lblName
        ' and leaves txtName alone.
        blnFlag = BoolConverter.Invoke(frm.chkShowName)
        If blnFlag Then
            Holder009.Invoke(lblName, ConstantTable.ReadInt32(271000) <> 0)
        Else
            Holder009.Invoke(lblName, ConstantTable.ReadInt32(271004) <> 0)
        End If

        ' Date and time each update their value control and label inside the same branch, so both
        ' always get constants from the same side of the checkbox.
        blnFlag = BoolConverter.Invoke(frm.chkShowDate)
        If blnFlag Then
            Holder009.Invoke(txtDate, ConstantTable.ReadInt32(271008) <> 0)
            Holder009.Invoke(lblDate, ConstantTable.ReadInt32(271012) <> 0)
        Else
            Holder009.Invoke(txtDate, ConstantTable.ReadInt32(271016) <> 0)
            Holder009.Invoke(lblDate, ConstantTable.ReadInt32(271020) <> 0)
        End If

        blnFlag = BoolConverter.Invoke(frm.chkShowTime)
        If blnFlag Then
            Holder009.Invoke(txtTime, ConstantTable.ReadInt32(271024) <> 0)
            Holder009.Invoke(lblTime, ConstantTable.ReadInt32(271028) <> 0)
        Else
            Holder009.Invoke(txtTime, ConstantTable.ReadInt32(271032) <> 0)
            Holder009.Invoke(lblTime, ConstantTable.ReadInt32(271036) <> 0)
        End If

        frm = InvoiceDetailFormHolder.Form
    End Sub

End Class
