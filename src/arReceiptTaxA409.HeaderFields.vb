' Builds this ActiveReports report's header from two sources: the controls of
' ReportContext.ActiveDocument.frmInvoiceDetail and the company settings in RecordStore.Defaults.
' One handler runs from top to bottom. It sets the title, the optional note and the subtitle, then
' the logo and the values passed to the four company text boxes, then the company name and contact
' block, and last the document fields such as number, series, customer, payment and dates. Phone
' and fax/email text are first gathered in the locals phoneLine and faxLine, and txtDetails is
' written before faxLine is appended to it, so those steps must keep their order. Nearly every
' size, slot index, comparison value and flag comes from ResourceReader or StringTable2 rather
' than from literals, and the private field _maxRowsPerPage is read here to choose the subtitle.
Imports Support

Partial Public Class arReceiptTaxA409
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs each time ActiveReports raises Format for HeaderSection, so every control it sets is
    ''' rewritten from the current form state on each pass. Controls it touches only in some
    ''' branches keep whatever they held before.
    ''' </summary>
    Private Sub OnPageHeaderFormat(ByVal sender As Object, ByVal e As EventArgs) Handles HeaderSection.Format
        Dim phoneLine As String
        Dim faxLine As String
        Dim parts As String()
        Dim invoiceForm As frmInvoiceDetail
        ' BoolConverter turns chkAlternateTitle into a Boolean, which is mapped to 1 or 0 and
        ' compared with a stored integer, so which checkbox state takes the first branch depends
        ' on that stored value.
        Dim condition As Boolean = (If(BoolConverter.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.chkAlternateTitle), 1, 0) = ResourceReader.ReadInt32(273816))
        If condition Then
            ' The combo value is shifted by a stored base before matching: if the base were B, a
            ' combo value of B + 4 lands on Case 4. Results outside the listed cases leave
            ' lblTitle untouched.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.cboDocumentType) - ResourceReader.ReadInt32(273820)
                Case 0
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61895))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61924))
                Case 3
                Case 4
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62000))
                Case 5
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62047))
                Case 6
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325741))
                Case 7
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62131))
                Case 8
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62176))
                Case 9
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62239))
            End Select
        Else
            ' In this branch most types print the text typed in txtDocumentType rather than a
            ' fixed string. Only 0, 1 and 6 use fixed strings.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.cboDocumentType) - ResourceReader.ReadInt32(273824)
                Case 0
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61895))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61924))
                Case 2, 3
                    ' Holder045 reads the text box, and its result passes through SelfHolder042
                    ' before TextSetter writes it to lblTitle; the same chain repeats for cases 4,
                    ' 5, 7, 8 and 9.
                    TextSetter.Invoke(lblTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDocumentType)))
                Case 4
                    TextSetter.Invoke(lblTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDocumentType)))
                Case 5
                    TextSetter.Invoke(lblTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDocumentType)))
                Case 6
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325741))
                Case 7
                    TextSetter.Invoke(lblTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDocumentType)))
                Case 8
                    TextSetter.Invoke(lblTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDocumentType)))
                Case 9
                    TextSetter.Invoke(lblTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDocumentType)))
            End Select
        End If

        ' SlotHolder106 compares the series code text with an empty string under a stored Boolean
        ' option. lblNote goes to Holder009 only when that result equals a stored integer;
        ' otherwise lblNote keeps its prior setting.
        condition = (SlotHolder106.Execute(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtSeriesCode), "", ResourceReader.ReadInt32(273828) <> 0) = ResourceReader.ReadInt32(273832))
        If condition Then Holder009.Invoke(lblNote, ResourceReader.ReadInt32(273836) <> 0)

        ' VB And does not short-circuit, so txtHeaderA is read and trimmed even when
        ' _maxRowsPerPage fails the first test. The text written to lblSubtitle is the untrimmed
        ' Holder045 value, not the SpaceTrimmer result used for the test.
        condition = (_maxRowsPerPage = ResourceReader.ReadInt32(273840)) And (If(SlotHolder106.Execute(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtHeaderA)), "", ResourceReader.ReadInt32(273844) <> 0) = ResourceReader.ReadInt32(273848), 1, 0) = ResourceReader.ReadInt32(273852))
        If condition Then
            TextSetter.Invoke(lblSubtitle, Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtHeaderA))
        Else
            ' Reached only when the txtHeaderA test fails. Here the _maxRowsPerPage test is
            ' wrapped as a 1/0 comparison against a second stored integer. When neither test
            ' passes, lblSubtitle is not written at all.
            condition = (If(_maxRowsPerPage = ResourceReader.ReadInt32(273856), 1, 0) = ResourceReader.ReadInt32(273860)) And (If(SlotHolder106.Execute(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtHeaderB)), "", ResourceReader.ReadInt32(273864) <> 0) = ResourceReader.ReadInt32(273868), 1, 0) = ResourceReader.ReadInt32(273872))
            If condition Then TextSetter.Invoke(lblSubtitle, Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtHeaderB))
        End If

        ' The configured logo path is built by DayHolder from DatabaseModule.MessageText and
        ' RecordStore.Defaults.LogoFile and checked by SlotHolder115. The same expression is
        ' rebuilt below when the image is loaded.
        condition = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile))
        Dim flag As Boolean
        If condition Then
            ' picLogo takes the configured file and goes through PictureZoomSetter only when that
            ' path passes SlotHolder115 and chkShowLogo is set. This is also the only route that
            ' gives the four company text boxes no new InstanceHolder126 value.
            flag = BoolConverter.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.chkShowLogo)
            If flag Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile)))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(273876) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' When the configured logo is not used, the order is fixed. A second path built
                ' from a fixed StringTable2 name is tried first, and the built-in
                ' LogoImageHolder.LogoImage comes after it. Either way picLogo goes through
                ' RouteHolder instead of PictureZoomSetter.
                flag = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If flag Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(273880) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(273884) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' Each of the four company text boxes receives InstanceHolder108 of its own stored
                ' Single, so their settings come from stored values whenever the configured logo
                ' file is not shown.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Execute(ResourceReader.ReadSingle(273888)))
                InstanceHolder126.Invoke(txtDetails, InstanceHolder108.Execute(ResourceReader.ReadSingle(273892)))
                InstanceHolder126.Invoke(txtCompanyInfo, InstanceHolder108.Execute(ResourceReader.ReadSingle(273896)))
                InstanceHolder126.Invoke(txtTaxDetails, InstanceHolder108.Execute(ResourceReader.ReadSingle(273900)))
            End If
        Else
            ' The same fallback as inside the chkShowLogo branch, reached when the configured logo
            ' path fails SlotHolder115. It reads its flags and Singles from different stored
            ' slots, so the two copies can differ.
            flag = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If flag Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(273904) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(273908) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Execute(ResourceReader.ReadSingle(273912)))
            InstanceHolder126.Invoke(txtDetails, InstanceHolder108.Execute(ResourceReader.ReadSingle(273916)))
            InstanceHolder126.Invoke(txtCompanyInfo, InstanceHolder108.Execute(ResourceReader.ReadSingle(273920)))
            InstanceHolder126.Invoke(txtTaxDetails, InstanceHolder108.Execute(ResourceReader.ReadSingle(273924)))
        End If

        ' The trade-name check chooses between a composed name and the plain company name. Both
        ' end in txtCompanyName through ProtectedSelfHolder040.
        flag = (If(SlotHolder106.Execute(RecordStore.Defaults.TradeName, "", ResourceReader.ReadInt32(273928) <> 0) = ResourceReader.ReadInt32(273932), 1, 0) = ResourceReader.ReadInt32(273936))
        If flag Then
            ' The array length and each slot index are stored integers. The order in which slots
            ' are assigned here need not be the order in which SharedHolder031 joins them.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(273940))
            parts(ResourceReader.ReadInt32(273944)) = ""
            parts(ResourceReader.ReadInt32(273948)) = SelfHolder042.Execute(RecordStore.Defaults.CompanyName)
            parts(ResourceReader.ReadInt32(273952)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(273956)) = RecordStore.Defaults.TradeName
            parts(ResourceReader.ReadInt32(273960)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(txtCompanyName, SharedHolder031.Execute(parts))
        Else
            ' DayHolder gets an empty first argument and the company name after SelfHolder042, the
            ' same empty-lead pattern used for many fields below.
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Execute("", SelfHolder042.Execute(RecordStore.Defaults.CompanyName)))
        End If

        ' phoneLine starts empty and stays empty when none of the three tests below passes, so an
        ' empty string is what then goes into the txtDetails array.
        phoneLine = String.Empty
        ' ShowPhoneLabels only chooses between two sets of StringTable2 labels. The three-way test
        ' on Phone1 and Phone2 has the same shape in both branches, each with its own stored
        ' values.
        flag = (If(RecordStore.Defaults.ShowPhoneLabels, 1, 0) = ResourceReader.ReadInt32(273964))
        If flag Then
            ' The three tests cover the pairings of the two phone comparisons. The first needs
            ' both 1/0-wrapped results to match, the second the wrapped Phone1 result with the raw
            ' Phone2 result, and the third the raw Phone1 result with the wrapped Phone2 result.
            ' All sides are evaluated, because And does not short-circuit.
            condition = (If(SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(273968) <> 0) = ResourceReader.ReadInt32(273972), 1, 0) = ResourceReader.ReadInt32(273976)) And (If(SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(273980) <> 0) = ResourceReader.ReadInt32(273984), 1, 0) = ResourceReader.ReadInt32(273988))
            If condition Then
                ' Both numbers, each with a label in front, joined by SharedHolder138 in label,
                ' number, label, number order.
                phoneLine = SharedHolder138.Execute(StringTable2.GetString(295710), RecordStore.Defaults.Phone1, StringTable2.GetString(295725), RecordStore.Defaults.Phone2)
            Else
                flag = (If(SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(273992) <> 0) = ResourceReader.ReadInt32(273996), 1, 0) = ResourceReader.ReadInt32(274000)) And (SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(274004) <> 0) = ResourceReader.ReadInt32(274008))
                If flag Then
                    phoneLine = DayHolder.Execute(StringTable2.GetString(295710), RecordStore.Defaults.Phone1)
                Else
                    flag = (SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(274012) <> 0) = ResourceReader.ReadInt32(274016)) And (If(SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(274020) <> 0) = ResourceReader.ReadInt32(274024), 1, 0) = ResourceReader.ReadInt32(274028))
                    ' A lone Phone2 uses its own label string, not the one placed before Phone2
                    ' when both numbers appear.
                    If flag Then phoneLine = DayHolder.Execute(StringTable2.GetString(295746), RecordStore.Defaults.Phone2)
                End If
            End If
        Else
            flag = (If(SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(274032) <> 0) = ResourceReader.ReadInt32(274036), 1, 0) = ResourceReader.ReadInt32(274040)) And (If(SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(274044) <> 0) = ResourceReader.ReadInt32(274048), 1, 0) = ResourceReader.ReadInt32(274052))
            If flag Then
                ' The same layout as the labelled case, using the second label set, chosen when
                ' ShowPhoneLabels maps to the other stored value.
                phoneLine = SharedHolder138.Execute(StringTable2.GetString(295765), RecordStore.Defaults.Phone1, StringTable2.GetString(295780), RecordStore.Defaults.Phone2)
            Else
                flag = (If(SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(274056) <> 0) = ResourceReader.ReadInt32(274060), 1, 0) = ResourceReader.ReadInt32(274064)) And (SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(274068) <> 0) = ResourceReader.ReadInt32(274072))
                If flag Then
                    phoneLine = DayHolder.Execute(StringTable2.GetString(295765), RecordStore.Defaults.Phone1)
                Else
                    flag = (SlotHolder106.Execute(RecordStore.Defaults.Phone1, "", ResourceReader.ReadInt32(274076) <> 0) = ResourceReader.ReadInt32(274080)) And (If(SlotHolder106.Execute(RecordStore.Defaults.Phone2, "", ResourceReader.ReadInt32(274084) <> 0) = ResourceReader.ReadInt32(274088), 1, 0) = ResourceReader.ReadInt32(274092))
                    If flag Then phoneLine = DayHolder.Execute(StringTable2.GetString(295797), RecordStore.Defaults.Phone2)
                End If
            End If
        End If

        faxLine = String.Empty
        ' faxLine follows the phone pattern with FaxNumber and EmailAddress but has no leading
        ' label. It holds both values joined by a StringTable2 separator, or either one alone, or
        ' stays empty.
        flag = (If(SlotHolder106.Execute(RecordStore.Defaults.FaxNumber, "", ResourceReader.ReadInt32(274096) <> 0) = ResourceReader.ReadInt32(274100), 1, 0) = ResourceReader.ReadInt32(274104)) And (If(SlotHolder106.Execute(RecordStore.Defaults.EmailAddress, "", ResourceReader.ReadInt32(274108) <> 0) = ResourceReader.ReadInt32(274112), 1, 0) = ResourceReader.ReadInt32(274116))
        If flag Then
            faxLine = SharedHolder138.Execute("", RecordStore.Defaults.FaxNumber, StringTable2.GetString(130359), RecordStore.Defaults.EmailAddress)
        Else
            flag = (If(SlotHolder106.Execute(RecordStore.Defaults.FaxNumber, "", ResourceReader.ReadInt32(274120) <> 0) = ResourceReader.ReadInt32(274124), 1, 0) = ResourceReader.ReadInt32(274128)) And (SlotHolder106.Execute(RecordStore.Defaults.EmailAddress, "", ResourceReader.ReadInt32(274132) <> 0) = ResourceReader.ReadInt32(274136))
            If flag Then
                faxLine = DayHolder.Execute("", RecordStore.Defaults.FaxNumber)
            Else
                flag = (SlotHolder106.Execute(RecordStore.Defaults.FaxNumber, "", ResourceReader.ReadInt32(274140) <> 0) = ResourceReader.ReadInt32(274144)) And (If(SlotHolder106.Execute(RecordStore.Defaults.EmailAddress, "", ResourceReader.ReadInt32(274148) <> 0) = ResourceReader.ReadInt32(274152), 1, 0) = ResourceReader.ReadInt32(274156))
                If flag Then faxLine = DayHolder.Execute("", RecordStore.Defaults.EmailAddress)
            End If
        End If

        flag = (If(RecordStore.Defaults.ShowPhoneLabels, 1, 0) = ResourceReader.ReadInt32(274160))
        If flag Then
            ' City after SelfHolder042 is compared with a fixed StringTable2 text. Both outcomes
            ' build the same sequence of fields but use different separators after Activity and
            ' Address, and only the second passes Activity through SelfHolder042.
            condition = (SlotHolder106.Execute(SelfHolder042.Execute(RecordStore.Defaults.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(274164) <> 0) = ResourceReader.ReadInt32(274168))
            If condition Then
                ' Placed by stored index, the slots hold an empty lead, then Activity, Address,
                ' City, PostalCode and phoneLine, with StringTable2 separators between them. The
                ' separator before phoneLine is the same one used inside faxLine.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(274172))
                parts(ResourceReader.ReadInt32(274176)) = ""
                parts(ResourceReader.ReadInt32(274180)) = RecordStore.Defaults.Activity
                parts(ResourceReader.ReadInt32(274184)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(274188)) = SelfHolder042.Execute(RecordStore.Defaults.Address)
                parts(ResourceReader.ReadInt32(274192)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(274196)) = SelfHolder042.Execute(RecordStore.Defaults.City)
                parts(ResourceReader.ReadInt32(274200)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(274204)) = SelfHolder042.Execute(RecordStore.Defaults.PostalCode)
                parts(ResourceReader.ReadInt32(274208)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(274212)) = phoneLine
                ProtectedSelfHolder040.Invoke(txtDetails, SharedHolder031.Execute(parts))
            Else
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(274216))
                parts(ResourceReader.ReadInt32(274220)) = ""
                parts(ResourceReader.ReadInt32(274224)) = SelfHolder042.Execute(RecordStore.Defaults.Activity)
                parts(ResourceReader.ReadInt32(274228)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(274232)) = SelfHolder042.Execute(RecordStore.Defaults.Address)
                parts(ResourceReader.ReadInt32(274236)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(274240)) = SelfHolder042.Execute(RecordStore.Defaults.City)
                parts(ResourceReader.ReadInt32(274244)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(274248)) = SelfHolder042.Execute(RecordStore.Defaults.PostalCode)
                parts(ResourceReader.ReadInt32(274252)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(274256)) = phoneLine
                ProtectedSelfHolder040.Invoke(txtDetails, SharedHolder031.Execute(parts))
            End If
        Else
            ' Without phone labels, one separator sits between Activity, Address, City and
            ' PostalCode, and Activity is used raw, as in the first labelled case.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(274260))
            parts(ResourceReader.ReadInt32(274264)) = ""
            parts(ResourceReader.ReadInt32(274268)) = RecordStore.Defaults.Activity
            parts(ResourceReader.ReadInt32(274272)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(274276)) = SelfHolder042.Execute(RecordStore.Defaults.Address)
            parts(ResourceReader.ReadInt32(274280)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(274284)) = SelfHolder042.Execute(RecordStore.Defaults.City)
            parts(ResourceReader.ReadInt32(274288)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(274292)) = SelfHolder042.Execute(RecordStore.Defaults.PostalCode)
            parts(ResourceReader.ReadInt32(274296)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(274300)) = phoneLine
            ProtectedSelfHolder040.Invoke(txtDetails, SharedHolder031.Execute(parts))
        End If

        ' Or does not short-circuit, so both checks run. If either passes, the current txtDetails
        ' text is read back through TextConverter and faxLine is appended after the separator.
        ' This must follow the txtDetails assignments above, or they would overwrite the fax text.
        flag = (If(SlotHolder106.Execute(RecordStore.Defaults.FaxNumber, "", ResourceReader.ReadInt32(274304) <> 0) = ResourceReader.ReadInt32(274308), 1, 0) = ResourceReader.ReadInt32(274312)) Or (If(SlotHolder106.Execute(RecordStore.Defaults.EmailAddress, "", ResourceReader.ReadInt32(274316) <> 0) = ResourceReader.ReadInt32(274320), 1, 0) = ResourceReader.ReadInt32(274324))
        If flag Then ProtectedSelfHolder040.Invoke(txtDetails, InstanceHolder095.Execute(TextConverter.Invoke(txtDetails), StringTable2.GetString(130359), faxLine))
        ' Unlike the InstanceHolder126 calls in the logo branches, this writes text to
        ' txtTaxDetails on every pass.
        ProtectedSelfHolder040.Invoke(txtTaxDetails, DayHolder.Execute("", RecordStore.Defaults.TaxDetails))

        ' Cached so the remaining reads use one form reference instead of going through
        ' ReportContext.ActiveDocument each time.
        invoiceForm = ReportContext.ActiveDocument.frmInvoiceDetail
        ProtectedSelfHolder040.Invoke(txtNumber, SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtNumber)))
        ' bcNumber receives the same number text as txtNumber, through LateBoundTextSetter rather
        ' than ProtectedSelfHolder040.
        LateBoundTextSetter.Invoke(bcNumber, SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtNumber)))
        ProtectedSelfHolder040.Invoke(txtSeries, SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtSeriesCode)))
        ' SlotHolder078 tests PloverHolder's value for cboCustomer against a stored integer. If
        ' the test fails, txtCustomer is cleared, so no customer from an earlier pass remains.
        flag = SlotHolder078.Execute(PloverHolder.Invoke(invoiceForm.cboCustomer), ResourceReader.ReadInt32(274328), ResourceReader.ReadInt32(274332) <> 0)
        If flag Then
            ProtectedSelfHolder040.Invoke(txtCustomer, SelfHolder042.Execute(Holder045.Invoke(invoiceForm.cboCustomer)))
        Else
            ProtectedSelfHolder040.Invoke(txtCustomer, "")
        End If
        ProtectedSelfHolder040.Invoke(txtPaymentMethod, DayHolder.Execute("", SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtPaymentMethod))))
        ProtectedSelfHolder040.Invoke(txtPurpose, DayHolder.Execute("", SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtPurpose))))
        ' The notes skip SelfHolder042 and pass only through DayHolder with an empty lead.
        ProtectedSelfHolder040.Invoke(txtRemarks, DayHolder.Execute("", Holder045.Invoke(invoiceForm.txtNotes)))
        ' Payment details are copied only when the payment-method check passes. Unlike
        ' txtCustomer, txtPaymentDetails is not cleared otherwise, so it keeps its previous text.
        flag = SlotHolder078.Execute(PloverHolder.Invoke(invoiceForm.txtPaymentMethod), ResourceReader.ReadInt32(274336), ResourceReader.ReadInt32(274340) <> 0)
        If flag Then ProtectedSelfHolder040.Invoke(txtPaymentDetails, Holder045.Invoke(invoiceForm.txtDetails))
        ProtectedSelfHolder040.Invoke(txtLoading, DayHolder.Execute("", Holder045.Invoke(invoiceForm.txtLoadingPlace)))
        ProtectedSelfHolder040.Invoke(txtDelivery, DayHolder.Execute("", Holder045.Invoke(invoiceForm.txtDestination)))
        ' InstanceHolder115 reads the issue time from dtpIssueTime and DateTextConverter turns it
        ' into text. SelfHolder042 passes it on, ValueToDateConverter makes it a date again, and
        ' InstanceHolder093 formats it with a DateFormat cast from a stored integer.
        ProtectedSelfHolder040.Invoke(txtIssueTime, DayHolder.Execute("", InstanceHolder093.Execute(ValueToDateConverter.Invoke(SelfHolder042.Execute(DateTextConverter.Invoke(InstanceHolder115.Invoke(invoiceForm.dtpIssueTime)))), CType(ResourceReader.ReadInt32(274344), DateFormat))))
        ' The delivery date skips that round trip: InstanceHolder093 formats the InstanceHolder115
        ' value directly, with its own stored DateFormat.
        ProtectedSelfHolder040.Invoke(txtDeliveryDate, DayHolder.Execute("", InstanceHolder093.Execute(InstanceHolder115.Invoke(invoiceForm.dtpDeliveryDate), CType(ResourceReader.ReadInt32(274348), DateFormat))))
        ProtectedSelfHolder040.Invoke(txtVehicle, DayHolder.Execute("", Holder045.Invoke(invoiceForm.txtVehicle)))

        ' Each of the three checkboxes below chooses which of two stored Booleans reaches
        ' Holder009 for its controls, so what each checkbox state does depends on those stored
        ' values.
        flag = BoolConverter.Invoke(invoiceForm.chkShowBarcode)
        If flag Then
            Holder009.Invoke(bcNumber, ResourceReader.ReadInt32(274352) <> 0)
        Else
            Holder009.Invoke(bcNumber, ResourceReader.ReadInt32(274356) <> 0)
        End If

        ' The value box and its label get separate stored flags in each branch, so they can be set
        ' independently.
        flag = BoolConverter.Invoke(invoiceForm.chkShowIssueTime)
        If flag Then
            Holder009.Invoke(txtIssueTime, ResourceReader.ReadInt32(274360) <> 0)
            Holder009.Invoke(lblIssueTime, ResourceReader.ReadInt32(274364) <> 0)
        Else
            Holder009.Invoke(txtIssueTime, ResourceReader.ReadInt32(274368) <> 0)
            Holder009.Invoke(lblIssueTime, ResourceReader.ReadInt32(274372) <> 0)
        End If

        flag = BoolConverter.Invoke(invoiceForm.chkShowDeliveryDate)
        If flag Then
            Holder009.Invoke(txtDeliveryDate, ResourceReader.ReadInt32(274376) <> 0)
            Holder009.Invoke(lblDeliveryDate, ResourceReader.ReadInt32(274380) <> 0)
        Else
            Holder009.Invoke(txtDeliveryDate, ResourceReader.ReadInt32(274384) <> 0)
            Holder009.Invoke(lblDeliveryDate, ResourceReader.ReadInt32(274388) <> 0)
        End If

        invoiceForm = InvoiceDetailFormHolder.Form
    End Sub

End Class
