' Fills the receipt report's controls in one pass when ActiveReports raises ReportStart, before
' any section is rendered. It reads options and entries from
' ReportContext.ActiveDocument.InvoiceForm and company settings from RecordStore.Defaults. The
' sections run in a fixed order: title, logo, customer info, company name, contact lines, address,
' then the receipt body, notes, payment and date. Two locals carry text forward between sections:
' addressSuffix is built from phone and mobile and placed at the end of the address array, and
' contactText is built from fax and email and appended to the finished address. Some sections also
' read a control's current text back before extending it, so the order of the sections matters.
Imports Support

Partial Public Class arReceiptNormal
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' All branch decisions below are made by comparing values with integers read from
    ''' ResourceReader rather than with literals. VB's And and Or evaluate both operands, so every
    ''' SlotHolder106 and SlotHolder078 call inside a combined test runs even when the first operand
    ''' already decides the result.
    ''' </summary>
    Private Sub PopulateReceiptFields(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Each of these two locals starts as String.Empty and is only replaced when one of its
        ' tests passes, so an empty value here means no contact piece is added later.
        Dim addressSuffix, contactText As String
        ' This array is reused for the company name, the address and the bank details. Each use
        ' allocates a new array whose length comes from ResourceReader, so that length must exceed
        ' every slot index read for it, or the assignment throws IndexOutOfRangeException.
        Dim parts As String()
        ' Caches ReportContext.ActiveDocument.InvoiceForm for the body sections so the later
        ' blocks read the same form instance.
        Dim invoiceForm As frmInvoiceDetail

        'receipt title
        Dim flag As Boolean = If(BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceForm.chkUseCustomTitle), 1, 0) = ResourceReader.ReadInt32(225456)
        ' The checkbox state is mapped to 1 or 0 and compared with a ResourceReader integer. A
        ' match takes the fixed titles from StringTable2; otherwise the title comes from the
        ' invoice detail's header text box.
        If flag Then
            ' Only receipt types 0 and 1 are handled; any other selection leaves txtReceiptTitle
            ' with whatever text it already had.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceForm.cboReceiptType)
                Case 0
                    TextSetter.Invoke(txtReceiptTitle, StringTable2.GetString(61831))
                Case 1
                    TextSetter.Invoke(txtReceiptTitle, StringTable2.GetString(327282))
            End Select
        Else
            ' Both cases here produce the same text, so in this branch the receipt type does not
            ' change the title as long as it is 0 or 1.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceForm.cboReceiptType)
                Case 0
                    TextSetter.Invoke(txtReceiptTitle, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
                Case 1
                    TextSetter.Invoke(txtReceiptTitle, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._headerBillOneTextBox)))
            End Select
        End If

        'company logo
        flag = SlotHolder115.Run(DayHolder.Run(DatabaseModule.MessageText, RecordStore.Defaults.LogoFileName))
        Dim condition As Boolean
        If flag Then
            condition = BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceForm.chkShowLogo)
            If condition Then
                ' Loads picLogo from the same LogoFileName pair that the outer test checked, then
                ' applies PictureZoomSetter, which no other path uses.
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Run(DayHolder.Run(DatabaseModule.MessageText, RecordStore.Defaults.LogoFileName)))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(225460) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' With the logo option off, the code falls back to a second name from StringTable2
                ' and then to LogoImageHolder.LogoImage. Each fallback is followed by RouteHolder
                ' instead of PictureZoomSetter.
                condition = SlotHolder115.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If condition Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(225464) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(225468) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' These four calls pass values from ResourceReader.ReadSingle through
                ' InstanceHolder108. The same four calls appear in the outer Else branch but read
                ' different ResourceReader entries, so the two paths may give different results.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Run(ResourceReader.ReadSingle(225472)))
                InstanceHolder126.Invoke(txtCompanyAddress, InstanceHolder108.Run(ResourceReader.ReadSingle(225476)))
                InstanceHolder126.Invoke(txtCompanyDetails, InstanceHolder108.Run(ResourceReader.ReadSingle(225480)))
                InstanceHolder126.Invoke(txtCompanyFooter, InstanceHolder108.Run(ResourceReader.ReadSingle(225484)))
            End If
        Else
            ' This repeats the fallback chain of the inner Else branch but reads separate
            ' ResourceReader entries for the Holder009 arguments.
            condition = SlotHolder115.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If condition Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(225488) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(225492) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Run(ResourceReader.ReadSingle(225496)))
            InstanceHolder126.Invoke(txtCompanyAddress, InstanceHolder108.Run(ResourceReader.ReadSingle(225500)))
            InstanceHolder126.Invoke(txtCompanyDetails, InstanceHolder108.Run(ResourceReader.ReadSingle(225504)))
            InstanceHolder126.Invoke(txtCompanyFooter, InstanceHolder108.Run(ResourceReader.ReadSingle(225508)))
        End If

        'customer info
        Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceForm.cboLayout)
            Case 0, 2
                Holder009.Invoke(txtCustomerInfo, ResourceReader.ReadInt32(225512) <> 0)
                ' Combines the class field _alternationFlag with a SlotHolder106 test on the
                ' trimmed txtCustomerInfo1 text. When this fails, a similar test on
                ' txtCustomerInfo2 is tried.
                condition = _alternationFlag = ResourceReader.ReadInt32(225516) And If(SlotHolder106.Run(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtCustomerInfo1)), "", ResourceReader.ReadInt32(225520) <> 0) = ResourceReader.ReadInt32(225524), 1, 0) = ResourceReader.ReadInt32(225528)
                If condition Then
                    TextSetter.Invoke(txtCustomerInfo, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtCustomerInfo1))
                Else
                    condition = If(_alternationFlag = ResourceReader.ReadInt32(225532), 1, 0) = ResourceReader.ReadInt32(225536) And If(SlotHolder106.Run(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtCustomerInfo2)), "", ResourceReader.ReadInt32(225540) <> 0) = ResourceReader.ReadInt32(225544), 1, 0) = ResourceReader.ReadInt32(225548)
                    ' When neither test passes, txtCustomerInfo keeps its existing text, because
                    ' no Else branch clears it.
                    If condition Then TextSetter.Invoke(txtCustomerInfo, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtCustomerInfo2))
                End If
            Case 1, 3
                Holder009.Invoke(txtCustomerInfo, ResourceReader.ReadInt32(225552) <> 0)
        End Select

        'company name
        condition = If(SlotHolder106.Run(RecordStore.Defaults.CompanyNameEnglish, "", ResourceReader.ReadInt32(225556) <> 0) = ResourceReader.ReadInt32(225560), 1, 0) = ResourceReader.ReadInt32(225564)
        If condition Then
            ' The slot indices come from ResourceReader, so the order in which SharedHolder031
            ' receives the pieces depends on those values and not on the order of these
            ' assignments.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(225568))
            parts(ResourceReader.ReadInt32(225572)) = ""
            parts(ResourceReader.ReadInt32(225576)) = SelfHolder042.Run(RecordStore.Defaults.CompanyName)
            parts(ResourceReader.ReadInt32(225580)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(225584)) = RecordStore.Defaults.CompanyNameEnglish
            parts(ResourceReader.ReadInt32(225588)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(txtCompanyName, SharedHolder031.Run(parts))
        Else
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Run("", SelfHolder042.Run(RecordStore.Defaults.CompanyName)))
        End If

        'phone and mobile
        addressSuffix = String.Empty
        ' The UseArabicLabels test chooses between two StringTable2 label sets for phone and
        ' mobile. A separate ResourceReader entry is used for the same test in the address block,
        ' so the two decisions need not agree.
        condition = If(RecordStore.Defaults.UseArabicLabels, 1, 0) = ResourceReader.ReadInt32(225592)
        If condition Then
            ' Three mutually exclusive cases are tried in order: a pair of tests on both values,
            ' then a Phone-only label, then a Mobile-only label. When no case passes,
            ' addressSuffix stays String.Empty.
            flag = If(SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(225596) <> 0) = ResourceReader.ReadInt32(225600), 1, 0) = ResourceReader.ReadInt32(225604) And If(SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(225608) <> 0) = ResourceReader.ReadInt32(225612), 1, 0) = ResourceReader.ReadInt32(225616)
            If flag Then
                ' SharedHolder138 receives the labels and values alternately. The mobile label
                ' here comes from a different StringTable2 entry than the one used when Mobile is
                ' placed alone.
                addressSuffix = SharedHolder138.Run(StringTable2.GetString(327398), RecordStore.Defaults.Phone, StringTable2.GetString(326948), RecordStore.Defaults.Mobile)
            Else
                condition = If(SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(225620) <> 0) = ResourceReader.ReadInt32(225624), 1, 0) = ResourceReader.ReadInt32(225628) And SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(225632) <> 0) = ResourceReader.ReadInt32(225636)
                If condition Then
                    addressSuffix = DayHolder.Run(StringTable2.GetString(327398), RecordStore.Defaults.Phone)
                Else
                    condition = SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(225640) <> 0) = ResourceReader.ReadInt32(225644) And If(SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(225648) <> 0) = ResourceReader.ReadInt32(225652), 1, 0) = ResourceReader.ReadInt32(225656)
                    If condition Then addressSuffix = DayHolder.Run(StringTable2.GetString(327409), RecordStore.Defaults.Mobile)
                End If
            End If
        Else
            ' This mirrors the Arabic-label chain above with a different set of StringTable2
            ' labels. It also uses its own ResourceReader entries for each comparison.
            condition = If(SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(225660) <> 0) = ResourceReader.ReadInt32(225664), 1, 0) = ResourceReader.ReadInt32(225668) And If(SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(225672) <> 0) = ResourceReader.ReadInt32(225676), 1, 0) = ResourceReader.ReadInt32(225680)
            If condition Then
                addressSuffix = SharedHolder138.Run(StringTable2.GetString(327424), RecordStore.Defaults.Phone, StringTable2.GetString(327435), RecordStore.Defaults.Mobile)
            Else
                condition = If(SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(225684) <> 0) = ResourceReader.ReadInt32(225688), 1, 0) = ResourceReader.ReadInt32(225692) And SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(225696) <> 0) = ResourceReader.ReadInt32(225700)
                If condition Then
                    addressSuffix = DayHolder.Run(StringTable2.GetString(327424), RecordStore.Defaults.Phone)
                Else
                    condition = SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(225704) <> 0) = ResourceReader.ReadInt32(225708) And If(SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(225712) <> 0) = ResourceReader.ReadInt32(225716), 1, 0) = ResourceReader.ReadInt32(225720)
                    If condition Then addressSuffix = DayHolder.Run(StringTable2.GetString(327448), RecordStore.Defaults.Mobile)
                End If
            End If
        End If

        'fax and e-mail
        contactText = String.Empty
        ' Uses the same three-case pattern for Fax and Email, but with an empty leading piece
        ' instead of a label. Its result is kept in contactText until the address has been built.
        condition = If(SlotHolder106.Run(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(225724) <> 0) = ResourceReader.ReadInt32(225728), 1, 0) = ResourceReader.ReadInt32(225732) And If(SlotHolder106.Run(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(225736) <> 0) = ResourceReader.ReadInt32(225740), 1, 0) = ResourceReader.ReadInt32(225744)
        If condition Then
            contactText = SharedHolder138.Run("", RecordStore.Defaults.Fax, StringTable2.GetString(130359), RecordStore.Defaults.Email)
        Else
            condition = If(SlotHolder106.Run(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(225748) <> 0) = ResourceReader.ReadInt32(225752), 1, 0) = ResourceReader.ReadInt32(225756) And SlotHolder106.Run(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(225760) <> 0) = ResourceReader.ReadInt32(225764)
            If condition Then
                contactText = DayHolder.Run("", RecordStore.Defaults.Fax)
            Else
                condition = SlotHolder106.Run(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(225768) <> 0) = ResourceReader.ReadInt32(225772) And If(SlotHolder106.Run(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(225776) <> 0) = ResourceReader.ReadInt32(225780), 1, 0) = ResourceReader.ReadInt32(225784)
                If condition Then contactText = DayHolder.Run("", RecordStore.Defaults.Email)
            End If
        End If

        'company address
        condition = If(RecordStore.Defaults.UseArabicLabels, 1, 0) = ResourceReader.ReadInt32(225788)
        If condition Then
            ' The City text, after SelfHolder042, is tested against a StringTable2 string. The two
            ' resulting arrays differ in whether Address is passed through SelfHolder042 and in
            ' the separator strings they use.
            flag = SlotHolder106.Run(SelfHolder042.Run(RecordStore.Defaults.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(225792) <> 0) = ResourceReader.ReadInt32(225796)
            If flag Then
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(225800))
                parts(ResourceReader.ReadInt32(225804)) = ""
                parts(ResourceReader.ReadInt32(225808)) = RecordStore.Defaults.Address
                parts(ResourceReader.ReadInt32(225812)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(225816)) = SelfHolder042.Run(RecordStore.Defaults.District)
                parts(ResourceReader.ReadInt32(225820)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(225824)) = SelfHolder042.Run(RecordStore.Defaults.City)
                parts(ResourceReader.ReadInt32(225828)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(225832)) = SelfHolder042.Run(RecordStore.Defaults.Country)
                parts(ResourceReader.ReadInt32(225836)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(225840)) = addressSuffix
                ProtectedSelfHolder040.Invoke(txtCompanyAddress, SharedHolder031.Run(parts))
            Else
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(225844))
                parts(ResourceReader.ReadInt32(225848)) = ""
                parts(ResourceReader.ReadInt32(225852)) = SelfHolder042.Run(RecordStore.Defaults.Address)
                parts(ResourceReader.ReadInt32(225856)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(225860)) = SelfHolder042.Run(RecordStore.Defaults.District)
                parts(ResourceReader.ReadInt32(225864)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(225868)) = SelfHolder042.Run(RecordStore.Defaults.City)
                parts(ResourceReader.ReadInt32(225872)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(225876)) = SelfHolder042.Run(RecordStore.Defaults.Country)
                parts(ResourceReader.ReadInt32(225880)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(225884)) = addressSuffix
                ProtectedSelfHolder040.Invoke(txtCompanyAddress, SharedHolder031.Run(parts))
            End If
        Else
            ' Without Arabic labels there is no City test. A single layout is used with one
            ' repeated separator string and the raw Address.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(225888))
            parts(ResourceReader.ReadInt32(225892)) = ""
            parts(ResourceReader.ReadInt32(225896)) = RecordStore.Defaults.Address
            parts(ResourceReader.ReadInt32(225900)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(225904)) = SelfHolder042.Run(RecordStore.Defaults.District)
            parts(ResourceReader.ReadInt32(225908)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(225912)) = SelfHolder042.Run(RecordStore.Defaults.City)
            parts(ResourceReader.ReadInt32(225916)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(225920)) = SelfHolder042.Run(RecordStore.Defaults.Country)
            parts(ResourceReader.ReadInt32(225924)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(225928)) = addressSuffix
            ProtectedSelfHolder040.Invoke(txtCompanyAddress, SharedHolder031.Run(parts))
        End If

        ' The Or test evaluates both the Fax and the Email test. When either passes, the address
        ' already written to the control is read back with TextConverter and extended with
        ' contactText, so this step must come after the address assignment.
        condition = If(SlotHolder106.Run(RecordStore.Defaults.Fax, "", ResourceReader.ReadInt32(225932) <> 0) = ResourceReader.ReadInt32(225936), 1, 0) = ResourceReader.ReadInt32(225940) Or If(SlotHolder106.Run(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(225944) <> 0) = ResourceReader.ReadInt32(225948), 1, 0) = ResourceReader.ReadInt32(225952)
        If condition Then ProtectedSelfHolder040.Invoke(txtCompanyAddress, InstanceHolder095.Run(TextConverter.Invoke(txtCompanyAddress), StringTable2.GetString(130359), contactText))
        ' The footer text is assigned here whichever logo path ran earlier.
        ProtectedSelfHolder040.Invoke(txtCompanyFooter, DayHolder.Run("", RecordStore.Defaults.FooterText))

        'receipt details
        invoiceForm = ReportContext.ActiveDocument.InvoiceForm
        ' The customer name feeds two controls. The signature field is written through
        ' LateBoundTextSetter instead of ProtectedSelfHolder040.
        ProtectedSelfHolder040.Invoke(txtCustomerName, SelfHolder042.Run(Holder045.Invoke(invoiceForm.txtCustomerName)))
        LateBoundTextSetter.Invoke(txtCustomerSignature, SelfHolder042.Run(Holder045.Invoke(invoiceForm.txtCustomerName)))
        ' The test uses SlotHolder078 on the PloverHolder value of the grand total. Both branches
        ' write txtAmount, so the control never keeps earlier text; it receives an empty string
        ' when the test fails.
        condition = SlotHolder078.Run(PloverHolder.Invoke(invoiceForm._grandTotalTextBox), ResourceReader.ReadInt32(225956), ResourceReader.ReadInt32(225960) <> 0)
        If condition Then
            ProtectedSelfHolder040.Invoke(txtAmount, SelfHolder042.Run(Holder045.Invoke(invoiceForm._grandTotalTextBox)))
        Else
            ProtectedSelfHolder040.Invoke(txtAmount, "")
        End If
        ProtectedSelfHolder040.Invoke(txtReceiptNumber, DayHolder.Run("", SelfHolder042.Run(Holder045.Invoke(invoiceForm.txtReceiptNumber))))
        ProtectedSelfHolder040.Invoke(txtPayer, SelfHolder042.Run(Holder045.Invoke(invoiceForm.txtPayerName)))

        'notes
        condition = If(SlotHolder106.Run(SelfHolder042.Run(Holder045.Invoke(invoiceForm.txtNotes)), "", ResourceReader.ReadInt32(225964) <> 0) = ResourceReader.ReadInt32(225968), 1, 0) = ResourceReader.ReadInt32(225972)
        If condition Then
            Holder009.Invoke(lblNotes, ResourceReader.ReadInt32(225976) <> 0)
            Holder009.Invoke(txtNotes, ResourceReader.ReadInt32(225980) <> 0)
            ProtectedSelfHolder040.Invoke(txtNotes, DayHolder.Run("", SelfHolder042.Run(Holder045.Invoke(invoiceForm.txtNotes))))
        Else
            Holder009.Invoke(lblNotes, ResourceReader.ReadInt32(225984) <> 0)
            Holder009.Invoke(txtNotes, ResourceReader.ReadInt32(225988) <> 0)
        End If
        ' txtPurpose is always assigned, even when the purpose text box is empty, unlike the notes
        ' section.
        ProtectedSelfHolder040.Invoke(txtPurpose, DayHolder.Run("", Holder045.Invoke(invoiceForm.txtPurposeText)))

        'payment details
        condition = SlotHolder078.Run(PloverHolder.Invoke(invoiceForm.txtPaymentMethod), ResourceReader.ReadInt32(225992), ResourceReader.ReadInt32(225996) <> 0)
        ' txtPaymentDetails is set from txtPaymentMethod only when the test on txtPaymentMethod
        ' passes. Every branch below reads txtPaymentDetails back and appends to it. When this
        ' line is skipped, they build on whatever text the field already held.
        If condition Then ProtectedSelfHolder040.Invoke(txtPaymentDetails, Holder045.Invoke(invoiceForm.txtPaymentMethod))
        ' Four cases are tried in order on the bank reference and bank combo box tests. The
        ' appended bank name is read from txtBankName, while these tests look at _bankComboBox.
        condition = If(SlotHolder106.Run(Holder045.Invoke(invoiceForm._bankRefTextBox), "", ResourceReader.ReadInt32(226000) <> 0) = ResourceReader.ReadInt32(226004), 1, 0) = ResourceReader.ReadInt32(226008) And If(SlotHolder106.Run(Holder045.Invoke(invoiceForm._bankComboBox), "", ResourceReader.ReadInt32(226012) <> 0) = ResourceReader.ReadInt32(226016), 1, 0) = ResourceReader.ReadInt32(226020)
        If condition Then
            ' The first slot receives the current txtPaymentDetails text, so the result extends
            ' the payment method text with the reference and the bank name, each after a
            ' StringTable2 label.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(226024))
            parts(ResourceReader.ReadInt32(226028)) = TextConverter.Invoke(txtPaymentDetails)
            parts(ResourceReader.ReadInt32(226032)) = StringTable2.GetString(327459)
            parts(ResourceReader.ReadInt32(226036)) = Holder045.Invoke(invoiceForm._bankRefTextBox)
            parts(ResourceReader.ReadInt32(226040)) = StringTable2.GetString(327476)
            parts(ResourceReader.ReadInt32(226044)) = Holder045.Invoke(invoiceForm.txtBankName)
            ProtectedSelfHolder040.Invoke(txtPaymentDetails, SharedHolder031.Run(parts))
        Else
            condition = If(SlotHolder106.Run(Holder045.Invoke(invoiceForm._bankRefTextBox), "", ResourceReader.ReadInt32(226048) <> 0) = ResourceReader.ReadInt32(226052), 1, 0) = ResourceReader.ReadInt32(226056) And SlotHolder106.Run(Holder045.Invoke(invoiceForm._bankComboBox), "", ResourceReader.ReadInt32(226060) <> 0) = ResourceReader.ReadInt32(226064)
            If condition Then
                ProtectedSelfHolder040.Invoke(txtPaymentDetails, InstanceHolder095.Run(TextConverter.Invoke(txtPaymentDetails), StringTable2.GetString(327459), Holder045.Invoke(invoiceForm._bankRefTextBox)))
            Else
                condition = SlotHolder106.Run(Holder045.Invoke(invoiceForm._bankRefTextBox), "", ResourceReader.ReadInt32(226068) <> 0) = ResourceReader.ReadInt32(226072) And If(SlotHolder106.Run(Holder045.Invoke(invoiceForm._bankComboBox), "", ResourceReader.ReadInt32(226076) <> 0) = ResourceReader.ReadInt32(226080), 1, 0) = ResourceReader.ReadInt32(226084)
                If condition Then
                    ProtectedSelfHolder040.Invoke(txtPaymentDetails, InstanceHolder095.Run(TextConverter.Invoke(txtPaymentDetails), StringTable2.GetString(327476), Holder045.Invoke(invoiceForm.txtBankName)))
                Else
                    ' This fourth case is reached only when the first three fail. When it also
                    ' fails, txtPaymentDetails is not written at all in this block.
                    condition = SlotHolder106.Run(Holder045.Invoke(invoiceForm._bankRefTextBox), "", ResourceReader.ReadInt32(226088) <> 0) = ResourceReader.ReadInt32(226092) And SlotHolder106.Run(Holder045.Invoke(invoiceForm._bankComboBox), "", ResourceReader.ReadInt32(226096) <> 0) = ResourceReader.ReadInt32(226100)
                    If condition Then ProtectedSelfHolder040.Invoke(txtPaymentDetails, TextConverter.Invoke(txtPaymentDetails))
                End If
            End If
        End If

        'date and visibility options
        ProtectedSelfHolder040.Invoke(txtDate, DayHolder.Run("", InstanceHolder093.Run(InstanceHolder115.Invoke(invoiceForm.dtpDate), CType(ResourceReader.ReadInt32(226104), DateFormat))))
        ' Each checkbox branch passes Holder009 a Boolean from its own ResourceReader entry, so
        ' the checked and unchecked outcomes are set by those values.
        condition = BoolConverter.Invoke(invoiceForm.chkShowSignature)
        If condition Then
            Holder009.Invoke(txtCustomerSignature, ResourceReader.ReadInt32(226108) <> 0)
        Else
            Holder009.Invoke(txtCustomerSignature, ResourceReader.ReadInt32(226112) <> 0)
        End If
        ' The date text box and its label are switched together, so both always receive Booleans
        ' from the same branch.
        condition = BoolConverter.Invoke(invoiceForm.chkShowDate)
        If condition Then
            Holder009.Invoke(txtDate, ResourceReader.ReadInt32(226116) <> 0)
            Holder009.Invoke(lblDate, ResourceReader.ReadInt32(226120) <> 0)
        Else
            Holder009.Invoke(txtDate, ResourceReader.ReadInt32(226124) <> 0)
            Holder009.Invoke(lblDate, ResourceReader.ReadInt32(226128) <> 0)
        End If
        invoiceForm = InvoiceDetailFormHolder.Form
    End Sub

End Class
