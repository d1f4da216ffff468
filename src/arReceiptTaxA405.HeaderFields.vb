' Fills the receipt's page header each time ActiveReports formats it. Every value is read fresh
' from the invoice detail form on ReportContext.ActiveDocument and from RecordStore.Product.
' Strings come from StringTable2, and numbers, offsets, array sizes, slot indexes and booleans
' come from ResourceReader. The handler runs top to bottom: title block, order and reference
' fields, logo, company name, phone and web strings, address, then client fields and show/hide
' toggles. That order matters because phoneText and webText must exist before the address is
' built, and the address must be written before the web text is appended to it.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptTaxA405
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on every PageHeaderSection.Format event, so each page repeats all of this work.
    ''' Controls left untouched by a branch keep the text or settings from the designer or from an
    ''' earlier page.
    ''' </summary>
    Private Sub OnPageHeaderFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeaderSection.Format
        Dim phoneText, webText As String
        Dim parts() As String
        Dim invoiceForm As frmInvoiceDetail
        ' BoolConverter's result on chkOriginal is turned into 1 or 0, and that number is compared
        ' with an integer from ResourceReader. The outcome picks between the two title tables
        ' below.
        Dim flag As Boolean = If(BoolConverter.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.chkOriginal), 1, 0) = ResourceReader.ReadInt32(260416)
        If flag Then
            ' The case number is numCopy (through ReceiptHolder) minus an offset from
            ' ResourceReader, and only differences 0 through 5 have a case. For example, a
            ' difference of 6 or of -1 matches nothing, so txtTitle, txtSubTitle and txtCopyNote
            ' keep their previous text. Every case reads its own ResourceReader keys for font
            ' size, height and the Holder017 value, so changing one case leaves the others alone.
            Select Case ReceiptHolder.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.numCopy) - ResourceReader.ReadInt32(260420)
                Case 0
                    TextSetter.Apply(txtTitle, StringTable2.GetString(62000))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260424), ResourceReader.ReadInt32(260428)))
                    TextSetter.Apply(txtSubTitle, "")
                    ' The copy note follows one pattern in both tables: cases 1 and 2 use string
                    ' 326111, and cases 0, 3, 4 and 5 use string 326249.
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326249))
                    ReportControlHeightSetter.Invoke(txtTitle, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260432)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260436))
                Case 1
                    TextSetter.Apply(txtTitle, StringTable2.GetString(328012))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260440), ResourceReader.ReadInt32(260444)))
                    TextSetter.Apply(txtSubTitle, "")
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326111))
                    ReportControlHeightSetter.Invoke(txtTitle, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260448)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260452))
                ' Unlike the other cases, this one fills txtSubTitle and never calls
                ' ReportControlHeightSetter on txtTitle. Whatever that call sets stays as left by an earlier
                ' copy or the designer.
                Case 2
                    ' This branch uses fixed StringTable2 titles for all six cases. Only case 2
                    ' also fills txtSubTitle, with string 324404.
                    TextSetter.Apply(txtTitle, StringTable2.GetString(62108))
                    TextSetter.Apply(txtSubTitle, StringTable2.GetString(324404))
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326111))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260456), ResourceReader.ReadInt32(260460)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260464))
                Case 3
                    TextSetter.Apply(txtTitle, StringTable2.GetString(62131))
                    TextSetter.Apply(txtSubTitle, "")
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326249))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260468), ResourceReader.ReadInt32(260472)))
                    ReportControlHeightSetter.Invoke(txtTitle, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260476)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260480))
                Case 4
                    TextSetter.Apply(txtTitle, StringTable2.GetString(328075))
                    TextSetter.Apply(txtSubTitle, "")
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326249))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260484), ResourceReader.ReadInt32(260488)))
                    ReportControlHeightSetter.Invoke(txtTitle, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260492)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260496))
                Case 5
                    TextSetter.Apply(txtTitle, StringTable2.GetString(325796))
                    TextSetter.Apply(txtSubTitle, "")
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326249))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260500), ResourceReader.ReadInt32(260504)))
                    ReportControlHeightSetter.Invoke(txtTitle, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260508)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260512))
            End Select
        Else
            ' Same case layout as above, but most titles come from the form. Cases 0, 1, 3, 4 and
            ' 5 take txtTitle from txtCopyTitle, passed through Holder045 and then SelfHolder042.
            ' Case 2 uses the same fixed title and subtitle strings as case 2 of the first table.
            Select Case ReceiptHolder.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.numCopy) - ResourceReader.ReadInt32(260516)
                Case 0
                    TextSetter.Apply(txtTitle, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtCopyTitle)))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260520), ResourceReader.ReadInt32(260524)))
                    TextSetter.Apply(txtSubTitle, "")
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326249))
                    ReportControlHeightSetter.Invoke(txtTitle, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260528)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260532))
                Case 1
                    TextSetter.Apply(txtTitle, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtCopyTitle)))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260536), ResourceReader.ReadInt32(260540)))
                    TextSetter.Apply(txtSubTitle, "")
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326111))
                    ReportControlHeightSetter.Invoke(txtTitle, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260544)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260548))
                Case 2
                    ' As in case 2 of the first table, ReportControlHeightSetter is not called
                    ' here. txtTitle keeps whatever that call last set.
                    TextSetter.Apply(txtTitle, StringTable2.GetString(62108))
                    TextSetter.Apply(txtSubTitle, StringTable2.GetString(324404))
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326111))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260552), ResourceReader.ReadInt32(260556)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260560))
                Case 3
                    TextSetter.Apply(txtTitle, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtCopyTitle)))
                    TextSetter.Apply(txtSubTitle, "")
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326249))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260564), ResourceReader.ReadInt32(260568)))
                    ReportControlHeightSetter.Invoke(txtTitle, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260572)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260576))
                Case 4
                    TextSetter.Apply(txtTitle, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtCopyTitle)))
                    TextSetter.Apply(txtSubTitle, "")
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326249))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260580), ResourceReader.ReadInt32(260584)))
                    ReportControlHeightSetter.Invoke(txtTitle, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260588)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260592))
                Case 5
                    TextSetter.Apply(txtTitle, SelfHolder042.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtCopyTitle)))
                    TextSetter.Apply(txtSubTitle, "")
                    TextSetter.Apply(txtCopyNote, StringTable2.GetString(326249))
                    Holder0452.Apply(txtTitle, FontFactory.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(260596), ResourceReader.ReadInt32(260600)))
                    ReportControlHeightSetter.Invoke(txtTitle, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260604)))
                    Holder017.Apply(txtTitle, ResourceReader.ReadInt32(260608))
            End Select
        End If

        ' SlotHolder106 gets the order number, an empty string and a ResourceReader boolean, and
        ' its result is compared with a ResourceReader integer. Holder009 is applied to lblOrderNo
        ' only when they match. When they differ, lblOrderNo is left as it was.
        flag = SlotHolder106.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtOrderNumber), "", ResourceReader.ReadInt32(260612) <> 0) = ResourceReader.ReadInt32(260616)
        If flag Then Holder009.Apply(lblOrderNo, ResourceReader.ReadInt32(260620) <> 0)
        ' Comparison binds tighter than And, so this reads as (_loadTokenId = key) And (reference
        ' test). VB's And does not short-circuit, so SpaceTrimmer and SlotHolder106 run on
        ' txtReference even when the _loadTokenId comparison fails. The trimmed text is used only
        ' for the test. The untrimmed Holder045 text is what gets written.
        flag = _loadTokenId = ResourceReader.ReadInt32(260624) And (If(SlotHolder106.Invoke(SpaceTrimmer.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtReference)), "", ResourceReader.ReadInt32(260628) <> 0) = ResourceReader.ReadInt32(260632), 1, 0) = ResourceReader.ReadInt32(260636))
        If flag Then
            TextSetter.Apply(txtDocumentRef, Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtReference))
        Else
            ' This fallback tests _loadTokenId against a different ResourceReader key and checks
            ' txtReference2 the same way. If neither test passes, txtDocumentRef is not written
            ' and keeps its earlier text.
            flag = If(_loadTokenId = ResourceReader.ReadInt32(260640), 1, 0) = ResourceReader.ReadInt32(260644) And If(SlotHolder106.Invoke(SpaceTrimmer.Invoke(Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtReference2)), "", ResourceReader.ReadInt32(260648) <> 0) = ResourceReader.ReadInt32(260652), 1, 0) = ResourceReader.ReadInt32(260656)
            If flag Then TextSetter.Apply(txtDocumentRef, Holder045.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.txtReference2))
        End If

        ' The logo source is chosen in this order: the product logo file joined to
        ' DatabaseModule.MessageText through DayHolder, but only when SlotHolder115 accepts it and
        ' chkShowLogo is set; then a second file named by StringTable2 string 295691 under the
        ' same prefix; then LogoImageHolder.LogoImage. The path is rebuilt for the test and again
        ' for the load. A change to one must be mirrored in the other.
        flag = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFile))
        Dim check As Boolean
        If flag Then
            ' check is reused here and again further down. Its value is only meaningful inside the
            ' branch that just set it.
            check = BoolConverter.Apply(ReportContext.ActiveDocument.frmInvoiceDetail.chkShowLogo)
            If check Then
                InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(260660) <> 0)
                ' Only the product-logo path calls PictureZoomSetter. Every other path calls
                ' RouteHolder instead.
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' This block is reached when the product logo file passes SlotHolder115 but
                ' chkShowLogo is off. It repeats the same fallback as the outer Else.
                check = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If check Then
                    InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(260664) <> 0)
                    RouteHolder.Apply(picLogo)
                Else
                    InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(260668) <> 0)
                    RouteHolder.Apply(picLogo)
                End If
                ' The four header text boxes get InstanceHolder126 values only on the
                ' non-product-logo paths. When the product logo is shown, they keep their earlier
                ' settings.
                InstanceHolder126.Apply(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260672)))
                InstanceHolder126.Apply(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260676)))
                InstanceHolder126.Apply(txtContact, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260680)))
                InstanceHolder126.Apply(txtFooter, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260684)))
            End If
        Else
            ' The product logo file failed SlotHolder115, so chkShowLogo is not consulted at all.
            ' The code goes straight to the 295691 file and then the built-in image.
            check = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If check Then
                InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(260688) <> 0)
                RouteHolder.Apply(picLogo)
            Else
                InstanceHolder113.Apply(picLogo, LogoImageHolder.LogoImage)
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(260692) <> 0)
                RouteHolder.Apply(picLogo)
            End If
            InstanceHolder126.Apply(txtCompanyName, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260696)))
            InstanceHolder126.Apply(txtAddress, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260700)))
            InstanceHolder126.Apply(txtContact, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260704)))
            InstanceHolder126.Apply(txtFooter, InstanceHolder108.Invoke(ResourceReader.ReadSingle(260708)))
        End If

        ' The company line has two forms. When the LegalForm test passes, a string array is built
        ' and passed to SharedHolder031. Otherwise only the company name goes through DayHolder
        ' with an empty prefix.
        check = If(SlotHolder106.Invoke(RecordStore.Product.LegalForm, "", ResourceReader.ReadInt32(260712) <> 0) = ResourceReader.ReadInt32(260716), 1, 0) = ResourceReader.ReadInt32(260720)
        If check Then
            Dim nameBox As DataDynamics.ActiveReports.TextBox = txtCompanyName
            ' The array length and each slot index come from ResourceReader, so the slot order
            ' lives in resource data. Adding a piece needs both a larger count key and a new index
            ' key. Slot one is filled with an empty string.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(260724))
            parts(ResourceReader.ReadInt32(260728)) = ""
            parts(ResourceReader.ReadInt32(260732)) = SelfHolder042.Invoke(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(260736)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(260740)) = RecordStore.Product.LegalForm
            parts(ResourceReader.ReadInt32(260744)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Apply(nameBox, SharedHolder031.Invoke(parts))
        Else
            ProtectedSelfHolder040.Apply(txtCompanyName, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Product.CompanyName)))
        End If

        ' phoneText starts empty and stays empty when no phone/fax test passes. The address arrays
        ' below still place it in their final slot either way.
        phoneText = String.Empty
        ' UseShortLabels, as 1 or 0, is compared with a ResourceReader integer to pick between two
        ' label sets. The first set uses strings 295710, 295725 and 295746, and the second uses
        ' 295765, 295780 and 295797. Inside each set the same three-step chain runs.
        check = If(RecordStore.Product.UseShortLabels, 1, 0) = ResourceReader.ReadInt32(260748)
        If check Then
            ' The three tests run in order: phone and fax together, then phone alone, then fax
            ' alone. The combined test comes first, so the single-value branches run only when it
            ' fails. In the later tests only one of the two SlotHolder106 results is wrapped in
            ' If(…,1,0) before comparison; the other is compared directly.
            flag = If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(260752) <> 0) = ResourceReader.ReadInt32(260756), 1, 0) = ResourceReader.ReadInt32(260760) And If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(260764) <> 0) = ResourceReader.ReadInt32(260768), 1, 0) = ResourceReader.ReadInt32(260772)
            If flag Then
                phoneText = SharedHolder138.Invoke(StringTable2.GetString(295710), RecordStore.Product.Phone, StringTable2.GetString(295725), RecordStore.Product.Fax)
            Else
                ' Phone-only form: DayHolder gets the phone label string and the phone value, and
                ' fax is omitted.
                check = If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(260776) <> 0) = ResourceReader.ReadInt32(260780), 1, 0) = ResourceReader.ReadInt32(260784) And SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(260788) <> 0) = ResourceReader.ReadInt32(260792)
                If check Then
                    phoneText = DayHolder.Invoke(StringTable2.GetString(295710), RecordStore.Product.Phone)
                Else
                    ' Fax-only form: the fax label string is joined through DayHolder with the fax
                    ' value. If this test also fails, phoneText stays empty.
                    check = SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(260796) <> 0) = ResourceReader.ReadInt32(260800) And If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(260804) <> 0) = ResourceReader.ReadInt32(260808), 1, 0) = ResourceReader.ReadInt32(260812)
                    If check Then phoneText = DayHolder.Invoke(StringTable2.GetString(295746), RecordStore.Product.Fax)
                End If
            End If
        Else
            ' Same three-step phone/fax chain as the branch above, using the other label set
            ' (295765, 295780, 295797).
            check = If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(260816) <> 0) = ResourceReader.ReadInt32(260820), 1, 0) = ResourceReader.ReadInt32(260824) And If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(260828) <> 0) = ResourceReader.ReadInt32(260832), 1, 0) = ResourceReader.ReadInt32(260836)
            If check Then
                phoneText = SharedHolder138.Invoke(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Fax)
            Else
                check = If(SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(260840) <> 0) = ResourceReader.ReadInt32(260844), 1, 0) = ResourceReader.ReadInt32(260848) And SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(260852) <> 0) = ResourceReader.ReadInt32(260856)
                If check Then
                    phoneText = DayHolder.Invoke(StringTable2.GetString(295765), RecordStore.Product.Phone)
                Else
                    check = SlotHolder106.Invoke(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(260860) <> 0) = ResourceReader.ReadInt32(260864) And If(SlotHolder106.Invoke(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(260868) <> 0) = ResourceReader.ReadInt32(260872), 1, 0) = ResourceReader.ReadInt32(260876)
                    If check Then phoneText = DayHolder.Invoke(StringTable2.GetString(295797), RecordStore.Product.Fax)
                End If
            End If
        End If

        ' webText is built like phoneText, but the email has an empty label and string 130359 sits
        ' between email and website. With neither value accepted it stays empty.
        webText = String.Empty
        ' First test: both email and website pass, so SharedHolder138 receives an empty label, the
        ' email, separator 130359 and the website. The email-only and website-only forms below run
        ' only when this combined test fails.
        check = If(SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(260880) <> 0) = ResourceReader.ReadInt32(260884), 1, 0) = ResourceReader.ReadInt32(260888) And If(SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(260892) <> 0) = ResourceReader.ReadInt32(260896), 1, 0) = ResourceReader.ReadInt32(260900)
        If check Then
            webText = SharedHolder138.Invoke("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.Website)
        Else
            check = If(SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(260904) <> 0) = ResourceReader.ReadInt32(260908), 1, 0) = ResourceReader.ReadInt32(260912) And SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(260916) <> 0) = ResourceReader.ReadInt32(260920)
            If check Then
                webText = DayHolder.Invoke("", RecordStore.Product.Email)
            Else
                check = SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(260924) <> 0) = ResourceReader.ReadInt32(260928) And If(SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(260932) <> 0) = ResourceReader.ReadInt32(260936), 1, 0) = ResourceReader.ReadInt32(260940)
                If check Then webText = DayHolder.Invoke("", RecordStore.Product.Website)
            End If
        End If

        ' The address has three layouts that differ only in separators and in whether Street
        ' passes through SelfHolder042. All three end with separator 130359 followed by phoneText,
        ' so phoneText must already be set.
        check = If(RecordStore.Product.UseShortLabels, 1, 0) = ResourceReader.ReadInt32(260944)
        If check Then
            ' Unlike the other SlotHolder106 calls, this one passes StringTable2 string 109006 as
            ' the second argument instead of an empty string. It tests the city after
            ' SelfHolder042.
            flag = SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Product.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(260948) <> 0) = ResourceReader.ReadInt32(260952)
            If flag Then
                Dim addressBox As DataDynamics.ActiveReports.TextBox = txtAddress
                ' This layout uses separator 69591 after the street, then 69588 between the
                ' remaining parts. Street is used raw here.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(260956))
                parts(ResourceReader.ReadInt32(260960)) = ""
                parts(ResourceReader.ReadInt32(260964)) = RecordStore.Product.Street
                parts(ResourceReader.ReadInt32(260968)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(260972)) = SelfHolder042.Invoke(RecordStore.Product.PostalCode)
                parts(ResourceReader.ReadInt32(260976)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(260980)) = SelfHolder042.Invoke(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(260984)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(260988)) = SelfHolder042.Invoke(RecordStore.Product.Country)
                parts(ResourceReader.ReadInt32(260992)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(260996)) = phoneText
                ProtectedSelfHolder040.Apply(addressBox, SharedHolder031.Invoke(parts))
            Else
                ' This layout is the only one that passes Street through SelfHolder042. It uses
                ' separators 69574 and 69581 before 69588.
                Dim addressBox As DataDynamics.ActiveReports.TextBox = txtAddress
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(261000))
                parts(ResourceReader.ReadInt32(261004)) = ""
                parts(ResourceReader.ReadInt32(261008)) = SelfHolder042.Invoke(RecordStore.Product.Street)
                parts(ResourceReader.ReadInt32(261012)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(261016)) = SelfHolder042.Invoke(RecordStore.Product.PostalCode)
                parts(ResourceReader.ReadInt32(261020)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(261024)) = SelfHolder042.Invoke(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(261028)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(261032)) = SelfHolder042.Invoke(RecordStore.Product.Country)
                parts(ResourceReader.ReadInt32(261036)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(261040)) = phoneText
                ProtectedSelfHolder040.Apply(addressBox, SharedHolder031.Invoke(parts))
            End If
        Else
            ' When short labels are off, 69588 separates every address part and Street is used
            ' raw.
            Dim addressBox As DataDynamics.ActiveReports.TextBox = txtAddress
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(261044))
            parts(ResourceReader.ReadInt32(261048)) = ""
            parts(ResourceReader.ReadInt32(261052)) = RecordStore.Product.Street
            parts(ResourceReader.ReadInt32(261056)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(261060)) = SelfHolder042.Invoke(RecordStore.Product.PostalCode)
            parts(ResourceReader.ReadInt32(261064)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(261068)) = SelfHolder042.Invoke(RecordStore.Product.City)
            parts(ResourceReader.ReadInt32(261072)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(261076)) = SelfHolder042.Invoke(RecordStore.Product.Country)
            parts(ResourceReader.ReadInt32(261080)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(261084)) = phoneText
            ProtectedSelfHolder040.Apply(addressBox, SharedHolder031.Invoke(parts))
        End If

        ' VB's Or does not short-circuit, so both the email and the website tests always run. On a
        ' match, the current txtAddress text is read back through TextConverter and extended with
        ' separator 130359 and webText. That is why this line must stay after the address is
        ' written.
        check = If(SlotHolder106.Invoke(RecordStore.Product.Email, "", ResourceReader.ReadInt32(261088) <> 0) = ResourceReader.ReadInt32(261092), 1, 0) = ResourceReader.ReadInt32(261096) Or If(SlotHolder106.Invoke(RecordStore.Product.Website, "", ResourceReader.ReadInt32(261100) <> 0) = ResourceReader.ReadInt32(261104), 1, 0) = ResourceReader.ReadInt32(261108)
        If check Then ProtectedSelfHolder040.Apply(txtAddress, InstanceHolder095.Invoke(TextConverter.Apply(txtAddress), StringTable2.GetString(130359), webText))
        ' txtFooter gets its text here through ProtectedSelfHolder040, separately from the
        ' InstanceHolder126 call made on it in the logo branches.
        ProtectedSelfHolder040.Apply(txtFooter, DayHolder.Invoke("", RecordStore.Product.RegistrationText))

        ' invoiceForm caches the form reference so the client block below reads every field from
        ' the same form object.
        invoiceForm = ReportContext.ActiveDocument.frmInvoiceDetail
        ProtectedSelfHolder040.Apply(txtClient, SelfHolder042.Invoke(Holder045.Apply(invoiceForm.txtClient)))
        ' txtClientRepeat gets the same client text through LateBoundTextSetter rather than
        ' ProtectedSelfHolder040.
        LateBoundTextSetter.Invoke(txtClientRepeat, SelfHolder042.Invoke(Holder045.Apply(invoiceForm.txtClient)))
        ProtectedSelfHolder040.Apply(txtOrderNo, SelfHolder042.Invoke(Holder045.Apply(invoiceForm.txtOrderNumber)))
        ' txtClientCode is written either way. It is set to an empty string when the SlotHolder078
        ' test on txtCustomerCode fails, so a code from an earlier page cannot remain.
        check = SlotHolder078.Invoke(PloverHolder.Apply(invoiceForm.txtCustomerCode), ResourceReader.ReadInt32(261112), ResourceReader.ReadInt32(261116) <> 0)
        If check Then
            ProtectedSelfHolder040.Apply(txtClientCode, SelfHolder042.Invoke(Holder045.Apply(invoiceForm.txtCustomerCode)))
        Else
            ProtectedSelfHolder040.Apply(txtClientCode, "")
        End If
        ' City and zip pass through SelfHolder042 before DayHolder, while the street at the next
        ' line goes to DayHolder without it.
        ProtectedSelfHolder040.Apply(txtClientCity, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(invoiceForm.txtClientCity))))
        ProtectedSelfHolder040.Apply(txtClientZip, DayHolder.Invoke("", SelfHolder042.Invoke(Holder045.Apply(invoiceForm.txtClientZip))))
        ProtectedSelfHolder040.Apply(txtClientStreet, DayHolder.Invoke("", Holder045.Apply(invoiceForm.txtStreet)))
        ' txtClientAddress is gated by a test on txtClientCity, not on txtAddress, and has no
        ' Else. When the test fails, the box keeps its earlier text.
        check = SlotHolder078.Invoke(PloverHolder.Apply(invoiceForm.txtClientCity), ResourceReader.ReadInt32(261120), ResourceReader.ReadInt32(261124) <> 0)
        If check Then ProtectedSelfHolder040.Apply(txtClientAddress, Holder045.Apply(invoiceForm.txtAddress))
        ProtectedSelfHolder040.Apply(txtVatNumber, DayHolder.Invoke("", Holder045.Apply(invoiceForm.txtVatNo)))
        ProtectedSelfHolder040.Apply(txtPaymentTerms, DayHolder.Invoke("", Holder045.Apply(invoiceForm.txtTerms)))
        ' The due date takes a longer path: InstanceHolder115, DateTextConverter, SelfHolder042,
        ' ValueToDateConverter, then InstanceHolder093 with a ResourceReader integer. The delivery
        ' date on the next line passes InstanceHolder115's result straight to InstanceHolder093
        ' with its own integer.
        ProtectedSelfHolder040.Apply(txtDueDate, DayHolder.Invoke("", InstanceHolder093.Invoke(ValueToDateConverter.Invoke(SelfHolder042.Invoke(DateTextConverter.Invoke(InstanceHolder115.Apply(invoiceForm.dtpDueDate)))), ResourceReader.ReadInt32(261128))))
        ProtectedSelfHolder040.Apply(txtDeliveryDate, DayHolder.Invoke("", InstanceHolder093.Invoke(InstanceHolder115.Apply(invoiceForm.dtpDeliveryDate), ResourceReader.ReadInt32(261132))))
        ProtectedSelfHolder040.Apply(txtRemarks, DayHolder.Invoke("", Holder045.Apply(invoiceForm.txtRemarks)))

        ' Each checkbox branch applies Holder009 with its own ResourceReader boolean. The value
        ' and label for the due date, and for the delivery date, are always set together.
        check = BoolConverter.Apply(invoiceForm.chkShowClient)
        If check Then
            Holder009.Apply(txtClientRepeat, ResourceReader.ReadInt32(261136) <> 0)
        Else
            Holder009.Apply(txtClientRepeat, ResourceReader.ReadInt32(261140) <> 0)
        End If
        check = BoolConverter.Apply(invoiceForm.chkShowDueDate)
        If check Then
            Holder009.Apply(txtDueDate, ResourceReader.ReadInt32(261144) <> 0)
            Holder009.Apply(lblDueDate, ResourceReader.ReadInt32(261148) <> 0)
        Else
            Holder009.Apply(txtDueDate, ResourceReader.ReadInt32(261152) <> 0)
            Holder009.Apply(lblDueDate, ResourceReader.ReadInt32(261156) <> 0)
        End If
        check = BoolConverter.Apply(invoiceForm.chkShowDeliveryDate)
        If check Then
            Holder009.Apply(txtDeliveryDate, ResourceReader.ReadInt32(261160) <> 0)
            Holder009.Apply(lblDeliveryDate, ResourceReader.ReadInt32(261164) <> 0)
        Else
            Holder009.Apply(txtDeliveryDate, ResourceReader.ReadInt32(261168) <> 0)
            Holder009.Apply(lblDeliveryDate, ResourceReader.ReadInt32(261172) <> 0)
        End If
        invoiceForm = InvoiceDetailFormHolder.Form
    End Sub

End Class
