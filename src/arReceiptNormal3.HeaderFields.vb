' Fills the header of a receipt report when the report starts, drawing on two sources: the invoice
' form reached through ReportContext.ActiveDocument and the company record RecordStore.Product.
' One ReportStart handler sets the header fields in a fixed order: title, logo, payment line,
' company name, contact and address block, client fields, and the date and barcode settings.
' Several text boxes are written, then read back through TextConverter and extended, so the order
' of the blocks matters. Most flags, array sizes and array indices come from ResourceReader, and
' captions and separators come from StringTable2.
Imports Support

Partial Public Class arReceiptNormal3
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs from the ActiveReports ReportStart event, before any section is processed, so every
    ''' value written here is in place when the header prints. Its results live only on the report
    ''' controls it writes, and the only class field it reads is _instanceCount.
    ''' </summary>
    Private Sub OnReportStart2(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' companyContact and companyWeb are built early and spliced into the address text later.
        ' parts is reused as the scratch array for every SharedHolder031 join.
        Dim companyContact As String
        Dim companyWeb As String
        Dim parts As String()
        Dim invoiceForm As frmInvoiceDetail
        ' The chkDefaultTitle state is turned into 1 or 0 and compared with a stored integer.
        ' Which box state selects the fixed captions therefore depends on that stored value, not
        ' on the box alone.
        Dim flag As Boolean = If(BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceForm.chkDefaultTitle), 1, 0) = ResourceReader.ReadInt32(233756)
        If flag Then
            ' Only document types 0 and 1 are handled. Any other index from cboDocumentType leaves
            ' txtHeaderTitle as designed, and the two fixed captions come from different
            ' StringTable2 entries.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceForm.cboDocumentType)
                Case 0
                    TextSetter.Invoke(txtHeaderTitle, StringTable2.GetString(61831))
                Case 1
                    TextSetter.Invoke(txtHeaderTitle, StringTable2.GetString(327282))
            End Select
        Else
            ' Both cases pass the same txtDocumentTitle text through SelfHolder042, so on this
            ' path the document type only decides whether the title is written at all.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceForm.cboDocumentType)
                Case 0
                    TextSetter.Invoke(txtHeaderTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtDocumentTitle)))
                Case 1
                    TextSetter.Invoke(txtHeaderTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtDocumentTitle)))
            End Select
        End If

        ' The logo is chosen by a fallback chain. DayHolder combines DatabaseModule.MessageText
        ' with the product's LogoFileName, and SlotHolder115 tests the result. That same combined
        ' value is loaded only when the test passes and BoolConverter returns True for
        ' chkShowLogo. Otherwise a second fixed name from StringTable2 is tried the same way, and
        ' the last resort is LogoImageHolder.LogoImage.
        flag = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.LogoFileName))
        Dim condition As Boolean
        If flag Then
            condition = BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceForm.chkShowLogo)
            If condition Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.LogoFileName)))
                ' PictureZoomSetter is applied only to the product logo. The other two sources go
                ' through RouteHolder instead, so changing one branch's sizing leaves the others
                ' alone.
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(233760) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' Reached when the product logo passed SlotHolder115 but chkShowLogo converts to
                ' False. From here on this path repeats the outer Else branch, though each path
                ' reads its own stored flags.
                condition = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If condition Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(233764) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    ' Used when neither combined name passes SlotHolder115, so the picture is
                    ' given a value on every path through this block.
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(233768) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' The four company text boxes are handed an InstanceHolder108 value built from a
                ' stored single. This happens on both paths where the product logo is not loaded,
                ' and never when it is.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Execute(ResourceReader.ReadSingle(233772)))
                InstanceHolder126.Invoke(txtCompanyAddress, InstanceHolder108.Execute(ResourceReader.ReadSingle(233776)))
                InstanceHolder126.Invoke(txtCompanyPhone, InstanceHolder108.Execute(ResourceReader.ReadSingle(233780)))
                InstanceHolder126.Invoke(txtCompanyTaxId, InstanceHolder108.Execute(ResourceReader.ReadSingle(233784)))
            End If
        Else
            condition = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If condition Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(233788) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(233792) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            ' These are the same four controls as in the inner branch, each with its own stored
            ' values, so a change to one set needs the matching change to the other.
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Execute(ResourceReader.ReadSingle(233796)))
            InstanceHolder126.Invoke(txtCompanyAddress, InstanceHolder108.Execute(ResourceReader.ReadSingle(233800)))
            InstanceHolder126.Invoke(txtCompanyPhone, InstanceHolder108.Execute(ResourceReader.ReadSingle(233804)))
            InstanceHolder126.Invoke(txtCompanyTaxId, InstanceHolder108.Execute(ResourceReader.ReadSingle(233808)))
        End If

        ' Payment modes 0 and 2 may write text into txtPaymentInfo, while modes 1 and 3 only pass
        ' it a stored flag. Any other mode leaves the control untouched.
        Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceForm.cboPaymentMode)
            Case 0, 2
                Holder009.Invoke(txtPaymentInfo, ResourceReader.ReadInt32(233812) <> 0)
                ' In VB, comparison binds tighter than And, so this reads as (_instanceCount =
                ' value) And (label test). And does not short-circuit, so txtPaymentLabel is read
                ' and trimmed even when the count test fails.
                condition = _instanceCount = ResourceReader.ReadInt32(233816) And If(SlotHolder106.Execute(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtPaymentLabel)), "", ResourceReader.ReadInt32(233820) <> 0) = ResourceReader.ReadInt32(233824), 1, 0) = ResourceReader.ReadInt32(233828)
                If condition Then
                    TextSetter.Invoke(txtPaymentInfo, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtPaymentLabel))
                Else
                    ' The note is a fallback, tried only when the label condition fails. If
                    ' neither condition holds, txtPaymentInfo keeps whatever text it had.
                    condition = If(_instanceCount = ResourceReader.ReadInt32(233832), 1, 0) = ResourceReader.ReadInt32(233836) And If(SlotHolder106.Execute(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtPaymentNote)), "", ResourceReader.ReadInt32(233840) <> 0) = ResourceReader.ReadInt32(233844), 1, 0) = ResourceReader.ReadInt32(233848)
                    If condition Then TextSetter.Invoke(txtPaymentInfo, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtPaymentNote))
                End If
            Case 1, 3
                Holder009.Invoke(txtPaymentInfo, ResourceReader.ReadInt32(233852) <> 0)
        End Select

        ' When LegalForm passes the SlotHolder106 test against "", the name is joined from an
        ' empty lead, the company name, a caption, the legal form and a closing caption. Otherwise
        ' the company name is written alone through DayHolder with an empty prefix.
        condition = If(SlotHolder106.Execute(RecordStore.Product.LegalForm, "", ResourceReader.ReadInt32(233856) <> 0) = ResourceReader.ReadInt32(233860), 1, 0) = ResourceReader.ReadInt32(233864)
        If condition Then
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(233868))
            parts(ResourceReader.ReadInt32(233872)) = ""
            parts(ResourceReader.ReadInt32(233876)) = SelfHolder042.Execute(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(233880)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(233884)) = RecordStore.Product.LegalForm
            parts(ResourceReader.ReadInt32(233888)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(txtCompanyName, SharedHolder031.Execute(parts))
        Else
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Execute("", SelfHolder042.Execute(RecordStore.Product.CompanyName)))
        End If

        ' Reset first, so that when none of the phone and fax branches matches, the address blocks
        ' below append an empty contact rather than a stale one.
        companyContact = String.Empty
        ' IsInternational only switches which StringTable2 captions label the phone and fax. The
        ' branch structure is identical in both halves.
        condition = If(RecordStore.Product.IsInternational, 1, 0) = ResourceReader.ReadInt32(233892)
        If condition Then
            ' Three outcomes are tried in turn: phone and fax joined through SharedHolder138 with
            ' two captions, phone alone, or fax alone. Each test compares Phone or Fax with ""
            ' through SlotHolder106, some wrapped in If(…,1,0) and some not, so the exact
            ' combination each branch accepts follows the stored integers.
            flag = If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(233896) <> 0) = ResourceReader.ReadInt32(233900), 1, 0) = ResourceReader.ReadInt32(233904) And If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(233908) <> 0) = ResourceReader.ReadInt32(233912), 1, 0) = ResourceReader.ReadInt32(233916)
            If flag Then
                companyContact = SharedHolder138.Execute(StringTable2.GetString(327398), RecordStore.Product.Phone, StringTable2.GetString(326948), RecordStore.Product.Fax)
            Else
                condition = If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(233920) <> 0) = ResourceReader.ReadInt32(233924), 1, 0) = ResourceReader.ReadInt32(233928) And SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(233932) <> 0) = ResourceReader.ReadInt32(233936)
                If condition Then
                    companyContact = DayHolder.Execute(StringTable2.GetString(327398), RecordStore.Product.Phone)
                Else
                    condition = SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(233940) <> 0) = ResourceReader.ReadInt32(233944) And If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(233948) <> 0) = ResourceReader.ReadInt32(233952), 1, 0) = ResourceReader.ReadInt32(233956)
                    If condition Then companyContact = DayHolder.Execute(StringTable2.GetString(327409), RecordStore.Product.Fax)
                End If
            End If
        Else
            ' Mirrors the international block, but uses the captions at 327424, 327435 and 327448
            ' instead of 327398, 326948 and 327409.
            condition = If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(233960) <> 0) = ResourceReader.ReadInt32(233964), 1, 0) = ResourceReader.ReadInt32(233968) And If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(233972) <> 0) = ResourceReader.ReadInt32(233976), 1, 0) = ResourceReader.ReadInt32(233980)
            If condition Then
                companyContact = SharedHolder138.Execute(StringTable2.GetString(327424), RecordStore.Product.Phone, StringTable2.GetString(327435), RecordStore.Product.Fax)
            Else
                condition = If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(233984) <> 0) = ResourceReader.ReadInt32(233988), 1, 0) = ResourceReader.ReadInt32(233992) And SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(233996) <> 0) = ResourceReader.ReadInt32(234000)
                If condition Then
                    companyContact = DayHolder.Execute(StringTable2.GetString(327424), RecordStore.Product.Phone)
                Else
                    condition = SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(234004) <> 0) = ResourceReader.ReadInt32(234008) And If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(234012) <> 0) = ResourceReader.ReadInt32(234016), 1, 0) = ResourceReader.ReadInt32(234020)
                    If condition Then companyContact = DayHolder.Execute(StringTable2.GetString(327448), RecordStore.Product.Fax)
                End If
            End If
        End If

        ' Built like companyContact, from Email and WebSite and without captions. Possible results
        ' are both joined by the 130359 separator, Email alone, WebSite alone, or String.Empty
        ' when no branch matches.
        companyWeb = String.Empty
        condition = If(SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(234024) <> 0) = ResourceReader.ReadInt32(234028), 1, 0) = ResourceReader.ReadInt32(234032) And If(SlotHolder106.Execute(RecordStore.Product.WebSite, "", ResourceReader.ReadInt32(234036) <> 0) = ResourceReader.ReadInt32(234040), 1, 0) = ResourceReader.ReadInt32(234044)
        If condition Then
            companyWeb = SharedHolder138.Execute("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.WebSite)
        Else
            condition = If(SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(234048) <> 0) = ResourceReader.ReadInt32(234052), 1, 0) = ResourceReader.ReadInt32(234056) And SlotHolder106.Execute(RecordStore.Product.WebSite, "", ResourceReader.ReadInt32(234060) <> 0) = ResourceReader.ReadInt32(234064)
            If condition Then
                companyWeb = DayHolder.Execute("", RecordStore.Product.Email)
            Else
                condition = SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(234068) <> 0) = ResourceReader.ReadInt32(234072) And If(SlotHolder106.Execute(RecordStore.Product.WebSite, "", ResourceReader.ReadInt32(234076) <> 0) = ResourceReader.ReadInt32(234080), 1, 0) = ResourceReader.ReadInt32(234084)
                If condition Then companyWeb = DayHolder.Execute("", RecordStore.Product.WebSite)
            End If
        End If

        ' Each address variant joins, at stored indices, an empty lead, address, zip code, city
        ' and country with separators between them. The 130359 separator and companyContact come
        ' last, so companyContact must be final before this point.
        condition = If(RecordStore.Product.IsInternational, 1, 0) = ResourceReader.ReadInt32(234088)
        If condition Then
            ' For international records, City after SelfHolder042 is compared with a fixed
            ' StringTable2 value. The two outcomes differ in the separators after the address and
            ' zip code, and in whether Address also passes through SelfHolder042.
            flag = SlotHolder106.Execute(SelfHolder042.Execute(RecordStore.Product.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(234092) <> 0) = ResourceReader.ReadInt32(234096)
            If flag Then
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(234100))
                parts(ResourceReader.ReadInt32(234104)) = ""
                parts(ResourceReader.ReadInt32(234108)) = RecordStore.Product.Address
                parts(ResourceReader.ReadInt32(234112)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(234116)) = SelfHolder042.Execute(RecordStore.Product.ZipCode)
                parts(ResourceReader.ReadInt32(234120)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(234124)) = SelfHolder042.Execute(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(234128)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(234132)) = SelfHolder042.Execute(RecordStore.Product.Country)
                parts(ResourceReader.ReadInt32(234136)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(234140)) = companyContact
                ProtectedSelfHolder040.Invoke(txtCompanyAddress, SharedHolder031.Execute(parts))
            Else
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(234144))
                parts(ResourceReader.ReadInt32(234148)) = ""
                parts(ResourceReader.ReadInt32(234152)) = SelfHolder042.Execute(RecordStore.Product.Address)
                parts(ResourceReader.ReadInt32(234156)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(234160)) = SelfHolder042.Execute(RecordStore.Product.ZipCode)
                parts(ResourceReader.ReadInt32(234164)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(234168)) = SelfHolder042.Execute(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(234172)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(234176)) = SelfHolder042.Execute(RecordStore.Product.Country)
                parts(ResourceReader.ReadInt32(234180)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(234184)) = companyContact
                ProtectedSelfHolder040.Invoke(txtCompanyAddress, SharedHolder031.Execute(parts))
            End If
        Else
            ' Non-international records use the same separator entry between address, zip code,
            ' city and country, and take Address as stored.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(234188))
            parts(ResourceReader.ReadInt32(234192)) = ""
            parts(ResourceReader.ReadInt32(234196)) = RecordStore.Product.Address
            parts(ResourceReader.ReadInt32(234200)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(234204)) = SelfHolder042.Execute(RecordStore.Product.ZipCode)
            parts(ResourceReader.ReadInt32(234208)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(234212)) = SelfHolder042.Execute(RecordStore.Product.City)
            parts(ResourceReader.ReadInt32(234216)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(234220)) = SelfHolder042.Execute(RecordStore.Product.Country)
            parts(ResourceReader.ReadInt32(234224)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(234228)) = companyContact
            ProtectedSelfHolder040.Invoke(txtCompanyAddress, SharedHolder031.Execute(parts))
        End If

        ' Uses Or, not And, so the web text is appended when either the Email test or the WebSite
        ' test holds. It reads back the address written just above, so it must stay after the
        ' address join.
        condition = If(SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(234232) <> 0) = ResourceReader.ReadInt32(234236), 1, 0) = ResourceReader.ReadInt32(234240) Or If(SlotHolder106.Execute(RecordStore.Product.WebSite, "", ResourceReader.ReadInt32(234244) <> 0) = ResourceReader.ReadInt32(234248), 1, 0) = ResourceReader.ReadInt32(234252)
        If condition Then ProtectedSelfHolder040.Invoke(txtCompanyAddress, InstanceHolder095.Execute(TextConverter.Invoke(txtCompanyAddress), StringTable2.GetString(130359), companyWeb))
        ' The tax ID is written on every run, with no test on TaxId.
        ProtectedSelfHolder040.Invoke(txtCompanyTaxId, DayHolder.Execute("", RecordStore.Product.TaxId))

        ' The form is captured once, and everything below reads client and invoice values through
        ' this local.
        invoiceForm = ReportContext.ActiveDocument.InvoiceForm
        ' The same invoice number expression feeds both the text box and barInvoiceNumber, so the
        ' printed number and the barcode come from one source. The barcode goes through
        ' LateBoundTextSetter.
        ProtectedSelfHolder040.Invoke(txtInvoiceNumber, SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtInvoiceNumber)))
        LateBoundTextSetter.Invoke(barInvoiceNumber, SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtInvoiceNumber)))
        ' SlotHolder078 compares the client code, as an object, with a stored integer. When the
        ' test fails the field is set to "", so it is written on both paths.
        condition = SlotHolder078.Execute(PloverHolder.Invoke(invoiceForm.txtClientCode), CObj(ResourceReader.ReadInt32(234256)), ResourceReader.ReadInt32(234260) <> 0)
        If condition Then
            ProtectedSelfHolder040.Invoke(txtClientCode, SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtClientCode)))
        Else
            ProtectedSelfHolder040.Invoke(txtClientCode, "")
        End If
        ProtectedSelfHolder040.Invoke(txtClientName, DayHolder.Execute("", SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtClientName))))
        ProtectedSelfHolder040.Invoke(txtClientAddress, SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtAddress)))

        ' The client tax ID label and field are both switched by stored flags. The text is written
        ' only in the first branch, so the second leaves the field's earlier content.
        condition = If(SlotHolder106.Execute(SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtClientTaxId)), "", ResourceReader.ReadInt32(234264) <> 0) = ResourceReader.ReadInt32(234268), 1, 0) = ResourceReader.ReadInt32(234272)
        If condition Then
            Holder009.Invoke(lblClientTaxId, ResourceReader.ReadInt32(234276) <> 0)
            Holder009.Invoke(txtClientTaxId, ResourceReader.ReadInt32(234280) <> 0)
            ProtectedSelfHolder040.Invoke(txtClientTaxId, DayHolder.Execute("", SelfHolder042.Execute(Holder045.Invoke(invoiceForm.txtClientTaxId))))
        Else
            Holder009.Invoke(lblClientTaxId, ResourceReader.ReadInt32(234284) <> 0)
            Holder009.Invoke(txtClientTaxId, ResourceReader.ReadInt32(234288) <> 0)
        End If
        ' The client city comes from _customerAmphurTextBox with no test, through DayHolder with
        ' an empty prefix like the other single fields.
        ProtectedSelfHolder040.Invoke(txtClientCity, DayHolder.Execute("", Holder045.Invoke(invoiceForm._customerAmphurTextBox)))

        ' Whatever txtClientPhone holds after this step becomes the prefix for the phone and fax
        ' text below, which reads the control back through TextConverter.
        condition = SlotHolder078.Execute(PloverHolder.Invoke(invoiceForm.txtClientName), CObj(ResourceReader.ReadInt32(234292)), ResourceReader.ReadInt32(234296) <> 0)
        If condition Then ProtectedSelfHolder040.Invoke(txtClientPhone, Holder045.Invoke(invoiceForm.txtCompanyAddress))

        ' There are four branches on the form's Phone and Fax. The first joins the current text, a
        ' caption, the phone, another caption and the fax. The next two append phone or fax alone
        ' with its caption. The last rewrites the control with its own current text. If none
        ' holds, the control stays as the step above left it.
        condition = If(SlotHolder106.Execute(Holder045.Invoke(invoiceForm.txtPhone), "", ResourceReader.ReadInt32(234300) <> 0) = ResourceReader.ReadInt32(234304), 1, 0) = ResourceReader.ReadInt32(234308) And If(SlotHolder106.Execute(Holder045.Invoke(invoiceForm.txtFax), "", ResourceReader.ReadInt32(234312) <> 0) = ResourceReader.ReadInt32(234316), 1, 0) = ResourceReader.ReadInt32(234320)
        If condition Then
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(234324))
            parts(ResourceReader.ReadInt32(234328)) = TextConverter.Invoke(txtClientPhone)
            parts(ResourceReader.ReadInt32(234332)) = StringTable2.GetString(327459)
            parts(ResourceReader.ReadInt32(234336)) = Holder045.Invoke(invoiceForm.txtPhone)
            parts(ResourceReader.ReadInt32(234340)) = StringTable2.GetString(327476)
            parts(ResourceReader.ReadInt32(234344)) = Holder045.Invoke(invoiceForm.txtFax)
            ProtectedSelfHolder040.Invoke(txtClientPhone, SharedHolder031.Execute(parts))
        Else
            ' InstanceHolder095 receives the current control text, a caption and one value,
            ' matching the three-part append used for companyWeb on the address.
            condition = If(SlotHolder106.Execute(Holder045.Invoke(invoiceForm.txtPhone), "", ResourceReader.ReadInt32(234348) <> 0) = ResourceReader.ReadInt32(234352), 1, 0) = ResourceReader.ReadInt32(234356) And SlotHolder106.Execute(Holder045.Invoke(invoiceForm.txtFax), "", ResourceReader.ReadInt32(234360) <> 0) = ResourceReader.ReadInt32(234364)
            If condition Then
                ProtectedSelfHolder040.Invoke(txtClientPhone, InstanceHolder095.Execute(TextConverter.Invoke(txtClientPhone), StringTable2.GetString(327459), Holder045.Invoke(invoiceForm.txtPhone)))
            Else
                condition = SlotHolder106.Execute(Holder045.Invoke(invoiceForm.txtPhone), "", ResourceReader.ReadInt32(234368) <> 0) = ResourceReader.ReadInt32(234372) And If(SlotHolder106.Execute(Holder045.Invoke(invoiceForm.txtFax), "", ResourceReader.ReadInt32(234376) <> 0) = ResourceReader.ReadInt32(234380), 1, 0) = ResourceReader.ReadInt32(234384)
                If condition Then
                    ProtectedSelfHolder040.Invoke(txtClientPhone, InstanceHolder095.Execute(TextConverter.Invoke(txtClientPhone), StringTable2.GetString(327476), Holder045.Invoke(invoiceForm.txtFax)))
                Else
                    condition = SlotHolder106.Execute(Holder045.Invoke(invoiceForm.txtPhone), "", ResourceReader.ReadInt32(234388) <> 0) = ResourceReader.ReadInt32(234392) And SlotHolder106.Execute(Holder045.Invoke(invoiceForm.txtFax), "", ResourceReader.ReadInt32(234396) <> 0) = ResourceReader.ReadInt32(234400)
                    If condition Then ProtectedSelfHolder040.Invoke(txtClientPhone, TextConverter.Invoke(txtClientPhone))
                End If
            End If
        End If

        ' The date from dtpInvoiceDate is formatted by InstanceHolder093 with a DateFormat member
        ' chosen by a stored integer, then passed through DayHolder with an empty prefix.
        ProtectedSelfHolder040.Invoke(txtInvoiceDate, DayHolder.Execute("", InstanceHolder093.Execute(InstanceHolder115.Invoke(invoiceForm.dtpInvoiceDate), CType(ResourceReader.ReadInt32(234404), DateFormat))))
        ' chkShowBarcode and chkShowDate each choose between two stored flags. In both date
        ' branches the label and the value are each passed a flag.
        condition = BoolConverter.Invoke(invoiceForm.chkShowBarcode)
        If condition Then
            Holder009.Invoke(barInvoiceNumber, ResourceReader.ReadInt32(234408) <> 0)
        Else
            Holder009.Invoke(barInvoiceNumber, ResourceReader.ReadInt32(234412) <> 0)
        End If
        condition = BoolConverter.Invoke(invoiceForm.chkShowDate)
        If condition Then
            Holder009.Invoke(txtInvoiceDate, ResourceReader.ReadInt32(234416) <> 0)
            Holder009.Invoke(lblInvoiceDate, ResourceReader.ReadInt32(234420) <> 0)
        Else
            Holder009.Invoke(txtInvoiceDate, ResourceReader.ReadInt32(234424) <> 0)
            Holder009.Invoke(lblInvoiceDate, ResourceReader.ReadInt32(234428) <> 0)
        End If
        invoiceForm = InvoiceDetailFormHolder.Form
    End Sub

End Class
