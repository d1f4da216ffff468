' Fills the receipt header each time the detail section is formatted. It covers the title, logo,
' company name, address with phone and fax, VAT number, copy label, customer fields and invoice
' date, reading from ReportContext.ActiveDocument (InvoiceDetailForm and InvoiceDetail) and
' RecordStore.Product. The steps must run in their written order: phones and faxes are built
' before the address text, the address is written before the fax text is appended to it, and
' txtCustomerLocation is set before the city and post code steps read it back. One local array,
' parts, is recreated and reused for each multi-part string, and the _instanceCounter field steers
' the copy label choice.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptNormal1
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on DetailSection.Format, so it executes on every formatting pass of the section. A
    ''' control that no branch touches on a given pass keeps whatever text or setting it already
    ''' held. Comparison targets, array sizes and slot indexes come from ResourceReader reads, not
    ''' literals, so which branch runs depends on those values at run time.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailSection.Format
        ' Both start as String.Empty further down and keep that value when none of their branches
        ' match. An empty phones string still lands in the last address slot, so the address then
        ' ends with its separator entry and nothing after it.
        Dim phones, faxes As String
        ' Each multi-part string gets a fresh array from StringArrayFactory sized by a resource
        ' integer. The slot indexes are also read from resources, so a size and its indexes must
        ' stay consistent, or an assignment throws IndexOutOfRangeException.
        Dim parts() As String
        ' The chkCustomTitle state is turned into 1 or 0 and compared with a resource integer. If
        ' they match, the title comes from fixed StringTable2 entries; otherwise it comes from the
        ' InvoiceDetail header text box.
        Dim condition As Boolean = (If(BoolConverter.Apply(ReportContext.ActiveDocument.InvoiceDetailForm.chkCustomTitle), 1, 0) = ResourceReader.ReadInt32(228068))
        If condition Then
            ' Only cboTitleType values 0 and 1 assign txtTitle. Any other value, including a combo
            ' with nothing selected if ReceiptHolder returns something else, leaves the title
            ' unchanged.
            Select Case ReceiptHolder.Apply(ReportContext.ActiveDocument.InvoiceDetailForm.cboTitleType)
                Case 0
                    TextSetter.Apply(txtTitle, StringTable2.GetString(61831))
                Case 1
                    TextSetter.Apply(txtTitle, StringTable2.GetString(327282))
            End Select
        Else
            ' Both cases assign the same header text. The combo value only matters here in that a
            ' value other than 0 or 1 skips the assignment.
            Select Case ReceiptHolder.Apply(ReportContext.ActiveDocument.InvoiceDetailForm.cboTitleType)
                Case 0
                    TextSetter.Apply(txtTitle, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                Case 1
                    TextSetter.Apply(txtTitle, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
            End Select
        End If

        ' The outer logo choice tests, with SlotHolder115, the DayHolder result of
        ' DatabaseModule.MessageText and the product's LogoPath. The same DayHolder expression is
        ' then handed to SelfHolder013 to produce the picture when chkShowLogo is ticked.
        condition = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoPath))
        Dim test As Boolean
        If condition Then
            ' With a ticked chkShowLogo the LogoPath picture is used and PictureZoomSetter runs on
            ' picLogo. The four company text boxes are not touched on this path.
            test = BoolConverter.Apply(ReportContext.ActiveDocument.InvoiceDetailForm.chkShowLogo)
            If test Then
                InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoPath)))
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(228072) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' Fallback chain: a second path built from StringTable2 entry 295691 is tested the
                ' same way. If that test fails, LogoImageHolder.LogoImage is used, so picLogo gets
                ' an image assigned on either inner branch.
                test = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If test Then
                    InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(228076) <> 0)
                    RouteHolder.Apply(picLogo)
                Else
                    InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(228080) <> 0)
                    RouteHolder.Apply(picLogo)
                End If
                ' These four calls run on both fallback results. Each passes a resource single
                ' through InstanceHolder108 and applies it to one company text box.
                InstanceHolder126.Apply(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(228084)))
                InstanceHolder126.Apply(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(228088)))
                InstanceHolder126.Apply(txtCompanyInfo, InstanceHolder108.Invoke(ResourceReader.ReadSingle(228092)))
                InstanceHolder126.Apply(txtVatNumber, InstanceHolder108.Invoke(ResourceReader.ReadSingle(228096)))
            End If
        Else
            ' When the first SlotHolder115 test fails, the same fallback chain runs without
            ' looking at chkShowLogo. Its resource offsets differ from the branch above, so the
            ' two paths may apply different flags.
            test = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If test Then
                InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(228100) <> 0)
                RouteHolder.Apply(picLogo)
            Else
                InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(228104) <> 0)
                RouteHolder.Apply(picLogo)
            End If
            ' Same four text boxes as in the ticked-but-fallback path, with separate resource
            ' offsets, so the values applied can differ from that path.
            InstanceHolder126.Apply(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(228108)))
            InstanceHolder126.Apply(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(228112)))
            InstanceHolder126.Apply(txtCompanyInfo, InstanceHolder108.Invoke(ResourceReader.ReadSingle(228116)))
            InstanceHolder126.Apply(txtVatNumber, InstanceHolder108.Invoke(ResourceReader.ReadSingle(228120)))
        End If

        ' Copy modes 0 and 2 may write text into txtCopyLabel. Modes 1 and 3 only apply a resource
        ' flag through Holder009. Any other value leaves the label as it was.
        Select Case ReceiptHolder.Apply(ReportContext.ActiveDocument.InvoiceDetailForm.cboCopyMode)
            Case 0, 2
                Holder009.Apply(txtCopyLabel, ResourceReader.ReadInt32(228124) <> 0)
                ' VB And does not short-circuit, so both the _instanceCounter comparison and the
                ' SlotHolder106 check on the trimmed txtOriginalText are always evaluated. Only
                ' when the combined result is True does the original text become the label.
                test = (_instanceCounter = ResourceReader.ReadInt32(228128)) And (If(SlotHolder106.Invoke(SpaceTrimmer.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetailForm.txtOriginalText)), "", ResourceReader.ReadInt32(228132) <> 0) = ResourceReader.ReadInt32(228136), 1, 0) = ResourceReader.ReadInt32(228140))
                If test Then
                    TextSetter.Apply(txtCopyLabel, Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetailForm.txtOriginalText))
                Else
                    ' Second chance with txtCopyText, tested the same way but against different
                    ' resource values. If this also fails, txtCopyLabel keeps whatever text it
                    ' held before this call.
                    test = (If(_instanceCounter = ResourceReader.ReadInt32(228144), 1, 0) = ResourceReader.ReadInt32(228148)) And (If(SlotHolder106.Invoke(SpaceTrimmer.Invoke(Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetailForm.txtCopyText)), "", ResourceReader.ReadInt32(228152) <> 0) = ResourceReader.ReadInt32(228156), 1, 0) = ResourceReader.ReadInt32(228160))
                    If test Then TextSetter.Apply(txtCopyLabel, Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetailForm.txtCopyText))
                End If
            Case 1, 3
                Holder009.Apply(txtCopyLabel, ResourceReader.ReadInt32(228164) <> 0)
        End Select

        ' The TradeName test picks between a joined array and the company name alone. In the
        ' joined array, five slots are filled: an empty string, the company name, the trade name
        ' and two StringTable2 separators, then joined through SharedHolder031.
        test = (If(SlotHolder106.Invoke(RecordStore.Product.TradeName, "", ResourceReader.ReadInt32(228168) <> 0) = ResourceReader.ReadInt32(228172), 1, 0) = ResourceReader.ReadInt32(228176))
        If test Then
            ' The array size and the five indexes come from resources. Slots that exist but are
            ' not assigned stay Nothing in the array handed to SharedHolder031.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(228180))
            parts(ResourceReader.ReadInt32(228184)) = ""
            parts(ResourceReader.ReadInt32(228188)) = SelfHolder042.Invoke(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(228192)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(228196)) = RecordStore.Product.TradeName
            parts(ResourceReader.ReadInt32(228200)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Apply(txtCompanyName, SharedHolder031.Invoke(parts))
        Else
            ProtectedSelfHolder040.Apply(txtCompanyName, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Product.CompanyName)))
        End If

        ' The UseLocalLabels flag, compared with a resource integer, only changes which
        ' StringTable2 label entries prefix the numbers. Both branches share the same three-case
        ' shape.
        phones = String.Empty
        test = (If(RecordStore.Product.UseLocalLabels, 1, 0) = ResourceReader.ReadInt32(228204))
        If test Then
            ' First case: both Phone1 and Phone2 pass the If(...,1,0) form, and SharedHolder138
            ' joins label, Phone1, a second label and Phone2.
            condition = (If(SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(228208) <> 0) = ResourceReader.ReadInt32(228212), 1, 0) = ResourceReader.ReadInt32(228216)) And (If(SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(228220) <> 0) = ResourceReader.ReadInt32(228224), 1, 0) = ResourceReader.ReadInt32(228228))
            If condition Then
                phones = SharedHolder138.Invoke(StringTable2.GetString(327398), RecordStore.Product.Phone1, StringTable2.GetString(326948), RecordStore.Product.Phone2)
            Else
                ' Second case mixes one If form with one direct comparison, and the result uses
                ' Phone1 alone with its label. The third case swaps which side is direct and uses
                ' Phone2 alone.
                test = (If(SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(228232) <> 0) = ResourceReader.ReadInt32(228236), 1, 0) = ResourceReader.ReadInt32(228240)) And (SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(228244) <> 0) = ResourceReader.ReadInt32(228248))
                If test Then
                    phones = DayHolder.Invoke(StringTable2.GetString(327398), RecordStore.Product.Phone1)
                Else
                    test = (SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(228252) <> 0) = ResourceReader.ReadInt32(228256)) And (If(SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(228260) <> 0) = ResourceReader.ReadInt32(228264), 1, 0) = ResourceReader.ReadInt32(228268))
                    If test Then phones = DayHolder.Invoke(StringTable2.GetString(327409), RecordStore.Product.Phone2)
                End If
            End If
        Else
            ' Same three-case pattern with a different label set (entries 327424, 327435 and
            ' 327448). If no case matches, phones stays String.Empty.
            test = (If(SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(228272) <> 0) = ResourceReader.ReadInt32(228276), 1, 0) = ResourceReader.ReadInt32(228280)) And (If(SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(228284) <> 0) = ResourceReader.ReadInt32(228288), 1, 0) = ResourceReader.ReadInt32(228292))
            If test Then
                phones = SharedHolder138.Invoke(StringTable2.GetString(327424), RecordStore.Product.Phone1, StringTable2.GetString(327435), RecordStore.Product.Phone2)
            Else
                test = (If(SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(228296) <> 0) = ResourceReader.ReadInt32(228300), 1, 0) = ResourceReader.ReadInt32(228304)) And (SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(228308) <> 0) = ResourceReader.ReadInt32(228312))
                If test Then
                    phones = DayHolder.Invoke(StringTable2.GetString(327424), RecordStore.Product.Phone1)
                Else
                    test = (SlotHolder106.Invoke(RecordStore.Product.Phone1, "", ResourceReader.ReadInt32(228316) <> 0) = ResourceReader.ReadInt32(228320)) And (If(SlotHolder106.Invoke(RecordStore.Product.Phone2, "", ResourceReader.ReadInt32(228324) <> 0) = ResourceReader.ReadInt32(228328), 1, 0) = ResourceReader.ReadInt32(228332))
                    If test Then phones = DayHolder.Invoke(StringTable2.GetString(327448), RecordStore.Product.Phone2)
                End If
            End If
        End If

        ' Fax text follows the phone pattern but without label prefixes. When both are used, the
        ' numbers are joined by StringTable2 entry 130359, the same entry that precedes phones in
        ' the address.
        faxes = String.Empty
        test = (If(SlotHolder106.Invoke(RecordStore.Product.Fax1, "", ResourceReader.ReadInt32(228336) <> 0) = ResourceReader.ReadInt32(228340), 1, 0) = ResourceReader.ReadInt32(228344)) And (If(SlotHolder106.Invoke(RecordStore.Product.Fax2, "", ResourceReader.ReadInt32(228348) <> 0) = ResourceReader.ReadInt32(228352), 1, 0) = ResourceReader.ReadInt32(228356))
        If test Then
            faxes = SharedHolder138.Invoke("", RecordStore.Product.Fax1, StringTable2.GetString(130359), RecordStore.Product.Fax2)
        Else
            test = (If(SlotHolder106.Invoke(RecordStore.Product.Fax1, "", ResourceReader.ReadInt32(228360) <> 0) = ResourceReader.ReadInt32(228364), 1, 0) = ResourceReader.ReadInt32(228368)) And (SlotHolder106.Invoke(RecordStore.Product.Fax2, "", ResourceReader.ReadInt32(228372) <> 0) = ResourceReader.ReadInt32(228376))
            If test Then
                faxes = DayHolder.Invoke("", RecordStore.Product.Fax1)
            Else
                test = (SlotHolder106.Invoke(RecordStore.Product.Fax1, "", ResourceReader.ReadInt32(228380) <> 0) = ResourceReader.ReadInt32(228384)) And (If(SlotHolder106.Invoke(RecordStore.Product.Fax2, "", ResourceReader.ReadInt32(228388) <> 0) = ResourceReader.ReadInt32(228392), 1, 0) = ResourceReader.ReadInt32(228396))
                If test Then faxes = DayHolder.Invoke("", RecordStore.Product.Fax2)
            End If
        End If

        ' Three address layouts, each filling eleven slots that end with entry 130359 and phones,
        ' then joined into txtAddress through SharedHolder031.
        test = (If(RecordStore.Product.UseLocalLabels, 1, 0) = ResourceReader.ReadInt32(228400))
        If test Then
            ' In the local-label case, the choice compares the SelfHolder042 form of PostCode with
            ' StringTable2 entry 109006, not with an empty string.
            condition = (SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Product.PostCode), StringTable2.GetString(109006), ResourceReader.ReadInt32(228404) <> 0) = ResourceReader.ReadInt32(228408))
            If condition Then
                ' This layout uses the raw Address and the separators 69591 and 69588.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(228412))
                parts(ResourceReader.ReadInt32(228416)) = ""
                parts(ResourceReader.ReadInt32(228420)) = RecordStore.Product.Address
                parts(ResourceReader.ReadInt32(228424)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(228428)) = SelfHolder042.Invoke(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(228432)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(228436)) = SelfHolder042.Invoke(RecordStore.Product.PostCode)
                parts(ResourceReader.ReadInt32(228440)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(228444)) = SelfHolder042.Invoke(RecordStore.Product.Region)
                parts(ResourceReader.ReadInt32(228448)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(228452)) = phones
                ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(parts))
            Else
                ' This layout passes Address through SelfHolder042 and uses a separate separator
                ' for each gap (69574, 69581, 69588).
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(228456))
                parts(ResourceReader.ReadInt32(228460)) = ""
                parts(ResourceReader.ReadInt32(228464)) = SelfHolder042.Invoke(RecordStore.Product.Address)
                parts(ResourceReader.ReadInt32(228468)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(228472)) = SelfHolder042.Invoke(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(228476)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(228480)) = SelfHolder042.Invoke(RecordStore.Product.PostCode)
                parts(ResourceReader.ReadInt32(228484)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(228488)) = SelfHolder042.Invoke(RecordStore.Product.Region)
                parts(ResourceReader.ReadInt32(228492)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(228496)) = phones
                ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(parts))
            End If
        Else
            ' Non-local layout: raw Address, and every gap between address parts uses entry 69588.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(228500))
            parts(ResourceReader.ReadInt32(228504)) = ""
            parts(ResourceReader.ReadInt32(228508)) = RecordStore.Product.Address
            parts(ResourceReader.ReadInt32(228512)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(228516)) = SelfHolder042.Invoke(RecordStore.Product.City)
            parts(ResourceReader.ReadInt32(228520)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(228524)) = SelfHolder042.Invoke(RecordStore.Product.PostCode)
            parts(ResourceReader.ReadInt32(228528)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(228532)) = SelfHolder042.Invoke(RecordStore.Product.Region)
            parts(ResourceReader.ReadInt32(228536)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(228540)) = phones
            ProtectedSelfHolder040.Apply(txtAddress, SharedHolder031.Invoke(parts))
        End If

        ' Or is used here, and like And it does not short-circuit. Fax text is appended when
        ' either fax test passes. The append reads txtAddress back through TextConverter, so it
        ' has to follow the address assignment above, or it would extend stale text.
        test = (If(SlotHolder106.Invoke(RecordStore.Product.Fax1, "", ResourceReader.ReadInt32(228544) <> 0) = ResourceReader.ReadInt32(228548), 1, 0) = ResourceReader.ReadInt32(228552)) Or (If(SlotHolder106.Invoke(RecordStore.Product.Fax2, "", ResourceReader.ReadInt32(228556) <> 0) = ResourceReader.ReadInt32(228560), 1, 0) = ResourceReader.ReadInt32(228564))
        If test Then ProtectedSelfHolder040.Apply(txtAddress, InstanceHolder095.Invoke(TextConverter.Apply(txtAddress), StringTable2.GetString(130359), faxes))
        ' The VAT number is prefixed with an empty string through DayHolder, the same wrapper used
        ' for other single values.
        ProtectedSelfHolder040.Apply(txtVatNumber, DayHolder.Invoke("", RecordStore.Product.VatNumber))

        ' Inside this block, names with a leading dot are members of InvoiceDetailForm. The plain
        ' control names belong to this report.
        With ReportContext.ActiveDocument.InvoiceDetailForm
            ProtectedSelfHolder040.Apply(txtInvoiceNumber, SelfHolder042.Invoke(Holder045.Apply(.txtInvoiceNumber)))
            ' txtCancelledNumber always receives the invoice number. Whether it is shown is
            ' decided later from chkCancelled.
            LateBoundTextSetter.Invoke(txtCancelledNumber, SelfHolder042.Invoke(Holder045.Apply(.txtInvoiceNumber)))
            ' SlotHolder078 tests the PloverHolder value of _customerNameTextBox against resource
            ' values. On a failed test the code is set to an empty string, so no earlier text
            ' stays in txtCustomerCode.
            test = SlotHolder078.Invoke(PloverHolder.Apply(._customerNameTextBox), ResourceReader.ReadInt32(228568), ResourceReader.ReadInt32(228572) <> 0)
            If test Then
                ProtectedSelfHolder040.Apply(txtCustomerCode, SelfHolder042.Invoke(Holder045.Apply(._customerNameTextBox)))
            Else
                ProtectedSelfHolder040.Apply(txtCustomerCode, "")
            End If
            ProtectedSelfHolder040.Apply(txtCustomerName, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(.txtCustomerName))))
            ProtectedSelfHolder040.Apply(txtCustomerStreet, SelfHolder042.Invoke(Holder045.Apply(.txtStreet)))
            ' The delivery address test sets visibility flags for both the label and the text box
            ' in each branch. Only the passing branch writes text, so the other branch leaves
            ' txtDeliveryAddress text unchanged.
            test = (If(SlotHolder106.Invoke(SelfHolder042.Invoke(Holder045.Apply(.txtDeliveryAddress)), "", ResourceReader.ReadInt32(228576) <> 0) = ResourceReader.ReadInt32(228580), 1, 0) = ResourceReader.ReadInt32(228584))
            If test Then
                Holder009.Apply(lblDeliveryAddress, ResourceReader.ReadInt32(228588) <> 0)
                Holder009.Apply(txtDeliveryAddress, ResourceReader.ReadInt32(228592) <> 0)
                ProtectedSelfHolder040.Apply(txtDeliveryAddress, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(.txtDeliveryAddress))))
            Else
                Holder009.Apply(lblDeliveryAddress, ResourceReader.ReadInt32(228596) <> 0)
                Holder009.Apply(txtDeliveryAddress, ResourceReader.ReadInt32(228600) <> 0)
            End If
            ProtectedSelfHolder040.Apply(txtCustomerProfession, DayHolder.Invoke("", Holder045.Apply(.txtProfession)))
            ' This gate reads txtCustomerName through PloverHolder, not the address box, even
            ' though it decides whether the address is copied.
            test = SlotHolder078.Invoke(PloverHolder.Apply(.txtCustomerName), ResourceReader.ReadInt32(228604), ResourceReader.ReadInt32(228608) <> 0)
            ' txtCustomerLocation gets the address when the test passes and is cleared otherwise.
            ' The city and post code steps below read its current text back and build on it.
            If test Then ProtectedSelfHolder040.Apply(txtCustomerLocation, Holder045.Apply(.txtAddress)) Else ProtectedSelfHolder040.Apply(txtCustomerLocation, "")
            ' Four cases on _customerAmphurTextBox and _postCodeTextBox decide which pieces are
            ' appended to the location text set just above.
            test = (If(SlotHolder106.Invoke(Holder045.Apply(._customerAmphurTextBox), "", ResourceReader.ReadInt32(228612) <> 0) = ResourceReader.ReadInt32(228616), 1, 0) = ResourceReader.ReadInt32(228620)) And (If(SlotHolder106.Invoke(Holder045.Apply(._postCodeTextBox), "", ResourceReader.ReadInt32(228624) <> 0) = ResourceReader.ReadInt32(228628), 1, 0) = ResourceReader.ReadInt32(228632))
            If test Then
                ' Five slots: the current location text, label 327459, the amphur text, label
                ' 327476 and the post code, joined through SharedHolder031.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(228636))
                parts(ResourceReader.ReadInt32(228640)) = TextConverter.Apply(txtCustomerLocation)
                parts(ResourceReader.ReadInt32(228644)) = StringTable2.GetString(327459)
                parts(ResourceReader.ReadInt32(228648)) = Holder045.Apply(._customerAmphurTextBox)
                parts(ResourceReader.ReadInt32(228652)) = StringTable2.GetString(327476)
                parts(ResourceReader.ReadInt32(228656)) = Holder045.Apply(.txtPostCode)
                ProtectedSelfHolder040.Apply(txtCustomerLocation, SharedHolder031.Invoke(parts))
            Else
                test = (If(SlotHolder106.Invoke(Holder045.Apply(._customerAmphurTextBox), "", ResourceReader.ReadInt32(228660) <> 0) = ResourceReader.ReadInt32(228664), 1, 0) = ResourceReader.ReadInt32(228668)) And (SlotHolder106.Invoke(Holder045.Apply(._postCodeTextBox), "", ResourceReader.ReadInt32(228672) <> 0) = ResourceReader.ReadInt32(228676))
                If test Then
                    ' Appends only the amphur text with its label, using InstanceHolder095 on the
                    ' current location text.
                    ProtectedSelfHolder040.Apply(txtCustomerLocation, InstanceHolder095.Invoke(TextConverter.Apply(txtCustomerLocation), StringTable2.GetString(327459), Holder045.Apply(._customerAmphurTextBox)))
                Else
                    test = (SlotHolder106.Invoke(Holder045.Apply(._customerAmphurTextBox), "", ResourceReader.ReadInt32(228680) <> 0) = ResourceReader.ReadInt32(228684)) And (If(SlotHolder106.Invoke(Holder045.Apply(._postCodeTextBox), "", ResourceReader.ReadInt32(228688) <> 0) = ResourceReader.ReadInt32(228692), 1, 0) = ResourceReader.ReadInt32(228696))
                    If test Then
                        ' Appends only the post code with its own label.
                        ProtectedSelfHolder040.Apply(txtCustomerLocation, InstanceHolder095.Invoke(TextConverter.Apply(txtCustomerLocation), StringTable2.GetString(327476), Holder045.Apply(.txtPostCode)))
                    Else
                        test = (SlotHolder106.Invoke(Holder045.Apply(._customerAmphurTextBox), "", ResourceReader.ReadInt32(228700) <> 0) = ResourceReader.ReadInt32(228704)) And (SlotHolder106.Invoke(Holder045.Apply(._postCodeTextBox), "", ResourceReader.ReadInt32(228708) <> 0) = ResourceReader.ReadInt32(228712))
                        ' Last case writes the location text back to itself, so its content is
                        ' unchanged.
                        If test Then ProtectedSelfHolder040.Apply(txtCustomerLocation, TextConverter.Apply(txtCustomerLocation))
                    End If
                End If
            End If
            ' The invoice date is formatted by InstanceHolder093 with a DateFormat member cast
            ' from a resource integer. Changing that integer changes the printed date style.
            ProtectedSelfHolder040.Apply(txtInvoiceDate, DayHolder.Invoke("", InstanceHolder093.Invoke(InstanceHolder115.Apply(.dtpInvoiceDate), CType(ResourceReader.ReadInt32(228716), DateFormat))))
            ' chkCancelled selects between two resource flags applied through Holder009 to
            ' txtCancelledNumber.
            test = BoolConverter.Apply(.chkCancelled)
            If test Then
                Holder009.Apply(txtCancelledNumber, ResourceReader.ReadInt32(228720) <> 0)
            Else
                Holder009.Apply(txtCancelledNumber, ResourceReader.ReadInt32(228724) <> 0)
            End If
            ' chkShowDate drives the date text box and its label together, so the two always
            ' receive their flags on the same pass.
            test = BoolConverter.Apply(.chkShowDate)
            If test Then
                Holder009.Apply(txtInvoiceDate, ResourceReader.ReadInt32(228728) <> 0)
                Holder009.Apply(lblInvoiceDate, ResourceReader.ReadInt32(228732) <> 0)
            Else
                Holder009.Apply(txtInvoiceDate, ResourceReader.ReadInt32(228736) <> 0)
                Holder009.Apply(lblInvoiceDate, ResourceReader.ReadInt32(228740) <> 0)
            End If
        End With
    End Sub

End Class
