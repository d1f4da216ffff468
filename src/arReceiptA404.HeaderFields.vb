' Fills the receipt report's page header each time the PageHeader1 section is formatted. It copies
' values from the invoice detail form on ReportContext.ActiveDocument, and company data from
' RecordStore.Product, into the header's text boxes, picture and barcode. The single handler runs
' top to bottom: first the title and copy note chosen from the document type, then note, content,
' logo and company block, then contact and web lines feeding the address box, and last the
' customer, amount, date and cashier fields with their labels. Order matters: contactText is built
' before the address parts that embed it, and webText is appended by reading txtAddress back after
' it is written. Every array size and index, and most comparison values, come from ResourceReader
' rather than literals.
Imports Support

Partial Public Class arReceiptA404
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' ActiveReports raises Format for PageHeader1 before the section is laid out, so text and
    ''' images set here are what the header prints. The form is read afresh on every call, so the
    ''' header shows the form's state at the moment of formatting.
    ''' </summary>
    Private Sub FormatInvoiceDetail(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        ' contactText holds the phone/fax line and webText the email/website line. Both start as
        ' String.Empty and stay empty when no test below passes, so the address array and the
        ' final append still receive a string.
        Dim contactText As String
        Dim webText As String
        Dim parts As String()
        Dim detailForm As frmInvoiceDetail
        ' chkReceiptType, converted to 1 or 0, is matched against a stored integer, so whether the
        ' first Select block runs depends on that stored value as well as the check box. showBlock
        ' is reused afterwards for each unrelated yes/no decision.
        Dim showBlock As Boolean = (If(BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkReceiptType), 1, 0) = ResourceReader.ReadInt32(198116))
        If showBlock Then
            ' The ReceiptHolder value for cboDocumentType, minus a stored base, selects Cases 0 to
            ' 8. If the base read were 2, a returned 5 would select Case 3. A result outside 0..8
            ' matches no Case and leaves txtTitle, txtSubtitle and txtCopyNote holding their
            ' earlier text.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cboDocumentType) - ResourceReader.ReadInt32(198120)
                Case 0
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(61895))
                    TextSetter.Invoke(txtSubtitle, StringTable2.GetString(324327))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326111))
                Case 1
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(61924))
                    TextSetter.Invoke(txtSubtitle, StringTable2.GetString(324342))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326111))
                Case 2
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(61947))
                    ' Only Case 2 in this block passes FontFactory output (a name from
                    ' StringTable2 plus a Single and an integer from ResourceReader) to
                    ' Holder0452, for both txtTitle and txtSubtitle.
                    Holder0452.Invoke(txtTitle, FontFactory.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(198124), ResourceReader.ReadInt32(198128)))
                    TextSetter.Invoke(txtSubtitle, StringTable2.GetString(324365))
                    Holder0452.Invoke(txtSubtitle, FontFactory.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(198132), ResourceReader.ReadInt32(198136)))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326111))
                ' Cases 3, 4, 6, 7 and 8 write no subtitle. Cases 3, 6, 7 and 8 use copy-note
                ' string 326249, and all the others use 326111.
                Case 3
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(62000))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326249))
                Case 4
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(62047))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326111))
                Case 5
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(62108))
                    TextSetter.Invoke(txtSubtitle, StringTable2.GetString(324404))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326111))
                Case 6
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(62131))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326249))
                Case 7
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(62176))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326249))
                Case 8
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(325796))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326249))
            End Select
        Else
            ' This block subtracts a different stored base. It never writes txtSubtitle. Cases 2,
            ' 3, 4, 6, 7 and 8 take the title from txtDocumentTitle through Holder045 and
            ' SelfHolder042, while Cases 0, 1 and 5 use fixed strings. The copy-note split matches
            ' the first block: 326249 for 3, 6, 7 and 8.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cboDocumentType) - ResourceReader.ReadInt32(198140)
                Case 0
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(61895))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326111))
                Case 1
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(61924))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326111))
                Case 2
                    TextSetter.Invoke(txtTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocumentTitle)))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326111))
                Case 3
                    TextSetter.Invoke(txtTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocumentTitle)))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326249))
                Case 4
                    TextSetter.Invoke(txtTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocumentTitle)))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326111))
                Case 5
                    TextSetter.Invoke(txtTitle, StringTable2.GetString(325741))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326111))
                Case 6
                    TextSetter.Invoke(txtTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocumentTitle)))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326249))
                Case 7
                    TextSetter.Invoke(txtTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocumentTitle)))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326249))
                Case 8
                    TextSetter.Invoke(txtTitle, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtDocumentTitle)))
                    TextSetter.Invoke(txtCopyNote, StringTable2.GetString(326249))
            End Select
        End If

        ' SlotHolder106 receives the remark text, an empty string and a stored Boolean, and its
        ' result is compared with a stored integer. lblNote reaches Holder009 only when that
        ' comparison holds. The other outcome leaves lblNote untouched.
        showBlock = SlotHolder106.Execute(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtRemark), "", ResourceReader.ReadInt32(198144) <> 0) = ResourceReader.ReadInt32(198148)
        If showBlock Then
            Holder009.Invoke(lblNote, ResourceReader.ReadInt32(198152) <> 0)
        End If

        ' In VB "=" binds tighter than "And", so this reads as (_reportSeed = value) And (content
        ' test). And does not short-circuit, so both operands always run. The test runs on the
        ' SpaceTrimmer form of txtContent1, but the raw Holder045 text is what gets printed.
        showBlock = _reportSeed = ResourceReader.ReadInt32(198156) And (If(SlotHolder106.Execute(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtContent1)), "", ResourceReader.ReadInt32(198160) <> 0) = ResourceReader.ReadInt32(198164), 1, 0) = ResourceReader.ReadInt32(198168))
        If showBlock Then
            ' Only one content source reaches txtContent. txtContent1 is tried first, and
            ' txtContent2 only when that test fails. If both fail, txtContent keeps whatever it
            ' held before.
            TextSetter.Invoke(txtContent, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtContent1))
        Else
            ' Here the _reportSeed comparison is wrapped in If(...,1,0) and matched against a
            ' second stored value, with explicit parentheses on both operands. As above, And
            ' evaluates both sides regardless.
            showBlock = (If(_reportSeed = ResourceReader.ReadInt32(198172), 1, 0) = ResourceReader.ReadInt32(198176)) And (If(SlotHolder106.Execute(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtContent2)), "", ResourceReader.ReadInt32(198180) <> 0) = ResourceReader.ReadInt32(198184), 1, 0) = ResourceReader.ReadInt32(198188))
            If showBlock Then
                TextSetter.Invoke(txtContent, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtContent2))
            End If
        End If

        ' SlotHolder115 is applied to the DayHolder result of DatabaseModule.MessageText and
        ' LogoFileName. Its answer chooses between the product logo path and the fallback chain in
        ' the Else branch.
        showBlock = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.LogoFileName))
        Dim flag As Boolean
        If showBlock Then
            ' With chkShowLogo set, picLogo gets the image built from LogoFile and
            ' PictureZoomSetter runs instead of RouteHolder. On this path the four company text
            ' boxes are not passed to InstanceHolder126.
            flag = BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkShowLogo)
            If flag Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(198192) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' Otherwise a second file, named by string 295691, is tried. If SlotHolder115
                ' rejects it too, picLogo falls back to LogoImageHolder.LogoImage. Both outcomes
                ' finish with RouteHolder.
                flag = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If flag Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(198196) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(198200) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' These calls pass InstanceHolder108 results, built from stored Single values, to
                ' the company, address, contact and tax-code boxes. They run whenever chkShowLogo
                ' is off, whichever image was chosen.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Execute(ResourceReader.ReadSingle(198204)))
                InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Execute(ResourceReader.ReadSingle(198208)))
                InstanceHolder126.Invoke(txtContact, InstanceHolder108.Execute(ResourceReader.ReadSingle(198212)))
                InstanceHolder126.Invoke(txtTaxCode, InstanceHolder108.Execute(ResourceReader.ReadSingle(198216)))
            End If
        Else
            ' When the first SlotHolder115 test fails, the same 295691 then LogoImage chain runs
            ' as under an unchecked chkShowLogo. The four company boxes read their own Single
            ' values here, so their settings can differ from the other path.
            flag = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If flag Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(198220) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(198224) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Execute(ResourceReader.ReadSingle(198228)))
            InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Execute(ResourceReader.ReadSingle(198232)))
            InstanceHolder126.Invoke(txtContact, InstanceHolder108.Execute(ResourceReader.ReadSingle(198236)))
            InstanceHolder126.Invoke(txtTaxCode, InstanceHolder108.Execute(ResourceReader.ReadSingle(198240)))
        End If

        ' The branch-name test uses the If(...,1,0) = stored value form, so which result counts as
        ' a match is decided by the stored integer, not by the code.
        flag = (If(SlotHolder106.Execute(RecordStore.Product.BranchName, "", ResourceReader.ReadInt32(198244) <> 0) = ResourceReader.ReadInt32(198248), 1, 0) = ResourceReader.ReadInt32(198252))
        If flag Then
            Dim targetBox As DataDynamics.ActiveReports.TextBox = txtCompanyName
            ' parts is sized and indexed only by stored integers and then handed to
            ' SharedHolder031. Slot positions, not the order of the assignments, decide how empty
            ' string, company name, string 344, branch name and string 24774 line up.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(198256))
            parts(ResourceReader.ReadInt32(198260)) = ""
            parts(ResourceReader.ReadInt32(198264)) = SelfHolder042.Execute(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(198268)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(198272)) = RecordStore.Product.BranchName
            parts(ResourceReader.ReadInt32(198276)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(targetBox, SharedHolder031.Execute(parts))
        Else
            ' Without the branch test passing, txtCompanyName gets only the DayHolder result of an
            ' empty string and the processed company name.
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Execute("", SelfHolder042.Execute(RecordStore.Product.CompanyName)))
        End If

        contactText = String.Empty
        ' IsAlternateLayout, as 1 or 0, is matched against a stored value to choose a label set
        ' for phone and fax. One side uses strings 295710/295725/295746 and the other uses
        ' 295765/295780/295797.
        flag = (If(RecordStore.Product.IsAlternateLayout, 1, 0) = ResourceReader.ReadInt32(198280))
        If flag Then
            ' Three exclusive tests follow: both fields pass, phone only, or fax only. If none
            ' holds, contactText stays empty. The later tests mix the If form with a bare
            ' comparison, so each field's second check is against a different stored value.
            showBlock = (If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(198284) <> 0) = ResourceReader.ReadInt32(198288), 1, 0) = ResourceReader.ReadInt32(198292)) And (If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(198296) <> 0) = ResourceReader.ReadInt32(198300), 1, 0) = ResourceReader.ReadInt32(198304))
            If showBlock Then
                ' SharedHolder138 gets four arguments in a fixed order: label, phone, second
                ' label, fax. The single-field cases use DayHolder with one label and one value.
                contactText = SharedHolder138.Execute(StringTable2.GetString(295710), RecordStore.Product.Phone, StringTable2.GetString(295725), RecordStore.Product.Fax)
            Else
                flag = (If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(198308) <> 0) = ResourceReader.ReadInt32(198312), 1, 0) = ResourceReader.ReadInt32(198316)) And SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(198320) <> 0) = ResourceReader.ReadInt32(198324)
                If flag Then
                    contactText = DayHolder.Execute(StringTable2.GetString(295710), RecordStore.Product.Phone)
                Else
                    flag = SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(198328) <> 0) = ResourceReader.ReadInt32(198332) And (If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(198336) <> 0) = ResourceReader.ReadInt32(198340), 1, 0) = ResourceReader.ReadInt32(198344))
                    If flag Then
                        contactText = DayHolder.Execute(StringTable2.GetString(295746), RecordStore.Product.Fax)
                    End If
                End If
            End If
        Else
            ' This mirrors the branch above with the second label set; only the label strings
            ' differ.
            flag = (If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(198348) <> 0) = ResourceReader.ReadInt32(198352), 1, 0) = ResourceReader.ReadInt32(198356)) And (If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(198360) <> 0) = ResourceReader.ReadInt32(198364), 1, 0) = ResourceReader.ReadInt32(198368))
            If flag Then
                contactText = SharedHolder138.Execute(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Fax)
            Else
                flag = (If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(198372) <> 0) = ResourceReader.ReadInt32(198376), 1, 0) = ResourceReader.ReadInt32(198380)) And SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(198384) <> 0) = ResourceReader.ReadInt32(198388)
                If flag Then
                    contactText = DayHolder.Execute(StringTable2.GetString(295765), RecordStore.Product.Phone)
                Else
                    flag = SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(198392) <> 0) = ResourceReader.ReadInt32(198396) And (If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(198400) <> 0) = ResourceReader.ReadInt32(198404), 1, 0) = ResourceReader.ReadInt32(198408))
                    If flag Then
                        contactText = DayHolder.Execute(StringTable2.GetString(295797), RecordStore.Product.Fax)
                    End If
                End If
            End If
        End If

        webText = String.Empty
        ' Email and website follow the same three-way pattern. The leading argument is an empty
        ' string instead of a label, and string 130359 sits between the two values when both pass.
        flag = (If(SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(198412) <> 0) = ResourceReader.ReadInt32(198416), 1, 0) = ResourceReader.ReadInt32(198420)) And (If(SlotHolder106.Execute(RecordStore.Product.Website, "", ResourceReader.ReadInt32(198424) <> 0) = ResourceReader.ReadInt32(198428), 1, 0) = ResourceReader.ReadInt32(198432))
        If flag Then
            webText = SharedHolder138.Execute("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.Website)
        Else
            flag = (If(SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(198436) <> 0) = ResourceReader.ReadInt32(198440), 1, 0) = ResourceReader.ReadInt32(198444)) And SlotHolder106.Execute(RecordStore.Product.Website, "", ResourceReader.ReadInt32(198448) <> 0) = ResourceReader.ReadInt32(198452)
            If flag Then
                webText = DayHolder.Execute("", RecordStore.Product.Email)
            Else
                flag = SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(198456) <> 0) = ResourceReader.ReadInt32(198460) And (If(SlotHolder106.Execute(RecordStore.Product.Website, "", ResourceReader.ReadInt32(198464) <> 0) = ResourceReader.ReadInt32(198468), 1, 0) = ResourceReader.ReadInt32(198472))
                If flag Then
                    webText = DayHolder.Execute("", RecordStore.Product.Website)
                End If
            End If
        End If

        ' IsAlternateLayout is tested again against its own stored value. On the matching side, a
        ' district test picks between two separator sets. All three paths build an array ending in
        ' separator 130359 and contactText.
        flag = (If(RecordStore.Product.IsAlternateLayout, 1, 0) = ResourceReader.ReadInt32(198476))
        If flag Then
            ' District goes through SelfHolder042 and is compared by SlotHolder106 against string
            ' 109006 rather than an empty string.
            showBlock = SlotHolder106.Execute(SelfHolder042.Execute(RecordStore.Product.District), StringTable2.GetString(109006), ResourceReader.ReadInt32(198480) <> 0) = ResourceReader.ReadInt32(198484)
            If showBlock Then
                Dim targetBox As DataDynamics.ActiveReports.TextBox = txtAddress
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(198488))
                parts(ResourceReader.ReadInt32(198492)) = ""
                ' AddressLine is used raw here and in the outer Else, but passed through
                ' SelfHolder042 in the inner Else. Ward, district and province are processed on
                ' every path.
                parts(ResourceReader.ReadInt32(198496)) = RecordStore.Product.AddressLine
                parts(ResourceReader.ReadInt32(198500)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(198504)) = SelfHolder042.Execute(RecordStore.Product.Ward)
                parts(ResourceReader.ReadInt32(198508)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(198512)) = SelfHolder042.Execute(RecordStore.Product.District)
                parts(ResourceReader.ReadInt32(198516)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(198520)) = SelfHolder042.Execute(RecordStore.Product.Province)
                parts(ResourceReader.ReadInt32(198524)) = StringTable2.GetString(130359)
                ' contactText must already be final here, which is why the phone/fax block runs
                ' first. When it is empty, separator 130359 still lands in the array ahead of it.
                parts(ResourceReader.ReadInt32(198528)) = contactText
                ProtectedSelfHolder040.Invoke(targetBox, SharedHolder031.Execute(parts))
            Else
                Dim targetBox As DataDynamics.ActiveReports.TextBox = txtAddress
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(198532))
                parts(ResourceReader.ReadInt32(198536)) = ""
                parts(ResourceReader.ReadInt32(198540)) = SelfHolder042.Execute(RecordStore.Product.AddressLine)
                ' This variant places separators 69574 and 69581 after the address line and ward,
                ' where the other two paths use 69591 or 69588.
                parts(ResourceReader.ReadInt32(198544)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(198548)) = SelfHolder042.Execute(RecordStore.Product.Ward)
                parts(ResourceReader.ReadInt32(198552)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(198556)) = SelfHolder042.Execute(RecordStore.Product.District)
                parts(ResourceReader.ReadInt32(198560)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(198564)) = SelfHolder042.Execute(RecordStore.Product.Province)
                parts(ResourceReader.ReadInt32(198568)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(198572)) = contactText
                ProtectedSelfHolder040.Invoke(targetBox, SharedHolder031.Execute(parts))
            End If
        Else
            Dim targetBox As DataDynamics.ActiveReports.TextBox = txtAddress
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(198576))
            parts(ResourceReader.ReadInt32(198580)) = ""
            parts(ResourceReader.ReadInt32(198584)) = RecordStore.Product.AddressLine
            parts(ResourceReader.ReadInt32(198588)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(198592)) = SelfHolder042.Execute(RecordStore.Product.Ward)
            parts(ResourceReader.ReadInt32(198596)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(198600)) = SelfHolder042.Execute(RecordStore.Product.District)
            parts(ResourceReader.ReadInt32(198604)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(198608)) = SelfHolder042.Execute(RecordStore.Product.Province)
            parts(ResourceReader.ReadInt32(198612)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(198616)) = contactText
            ProtectedSelfHolder040.Invoke(targetBox, SharedHolder031.Execute(parts))
        End If

        ' Unlike the earlier pairs, email and website are joined by Or, so the append runs when
        ' either passes. The append reads txtAddress back through TextConverter, so it must stay
        ' after the address block.
        flag = (If(SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(198620) <> 0) = ResourceReader.ReadInt32(198624), 1, 0) = ResourceReader.ReadInt32(198628)) Or (If(SlotHolder106.Execute(RecordStore.Product.Website, "", ResourceReader.ReadInt32(198632) <> 0) = ResourceReader.ReadInt32(198636), 1, 0) = ResourceReader.ReadInt32(198640))
        If flag Then
            ProtectedSelfHolder040.Invoke(txtAddress, InstanceHolder095.Execute(TextConverter.Invoke(txtAddress), StringTable2.GetString(130359), webText))
        End If
        ' txtTaxCode gets its text on every path, after whatever the logo branches passed to it
        ' through InstanceHolder126.
        ProtectedSelfHolder040.Invoke(txtTaxCode, DayHolder.Execute("", RecordStore.Product.TaxCode))

        ' From here on the form is read through detailForm instead of repeating the ReportContext
        ' path.
        detailForm = ReportContext.ActiveDocument.InvoiceDetail
        ProtectedSelfHolder040.Invoke(txtReceiptNumber, SelfHolder042.Execute(Holder045.Invoke(detailForm.txtReceiptNumber)))
        ' The processed receipt number goes both to txtReceiptNumber and, through
        ' LateBoundTextSetter, to bcReceiptNumber, so the text and the barcode carry the same
        ' value.
        LateBoundTextSetter.Invoke(bcReceiptNumber, SelfHolder042.Execute(Holder045.Invoke(detailForm.txtReceiptNumber)))
        ProtectedSelfHolder040.Invoke(txtNote, SelfHolder042.Execute(Holder045.Invoke(detailForm.txtRemark)))
        ' txtCustomerCode is filled only when SlotHolder078 accepts the PloverHolder result with a
        ' stored integer and Boolean. Otherwise it is set to an empty string, so an earlier code
        ' cannot carry over.
        flag = SlotHolder078.Execute(PloverHolder.Invoke(detailForm.txtCustomerCode), ResourceReader.ReadInt32(198644), ResourceReader.ReadInt32(198648) <> 0)
        If flag Then
            ProtectedSelfHolder040.Invoke(txtCustomerCode, SelfHolder042.Execute(Holder045.Invoke(detailForm.txtCustomerCode)))
        Else
            ProtectedSelfHolder040.Invoke(txtCustomerCode, "")
        End If
        ProtectedSelfHolder040.Invoke(txtCustomerName, DayHolder.Execute("", SelfHolder042.Execute(Holder045.Invoke(detailForm.txtCustomerName))))
        ProtectedSelfHolder040.Invoke(txtCustomerAddress, DayHolder.Execute("", SelfHolder042.Execute(Holder045.Invoke(detailForm._customerAddressTextBox))))
        ProtectedSelfHolder040.Invoke(txtPhone, DayHolder.Execute("", Holder045.Invoke(detailForm.txtPhone)))
        ' txtDeliveryAddress depends on a test of txtCustomerName, not of txtAddress. It has no
        ' Else, so a failing test leaves its earlier text in place.
        flag = SlotHolder078.Execute(PloverHolder.Invoke(detailForm.txtCustomerName), ResourceReader.ReadInt32(198652), ResourceReader.ReadInt32(198656) <> 0)
        If flag Then
            ProtectedSelfHolder040.Invoke(txtDeliveryAddress, Holder045.Invoke(detailForm.txtAddress))
        End If
        ProtectedSelfHolder040.Invoke(txtAmount, DayHolder.Execute("", Holder045.Invoke(detailForm._grandTotalTextBox)))
        ProtectedSelfHolder040.Invoke(txtAmountInWords, DayHolder.Execute("", Holder045.Invoke(detailForm.txtAmountInWords)))
        ' The issue date takes a longer route than the due date. The dtpIssueDate value passes
        ' through InstanceHolder115, DateTextConverter, SelfHolder042 and ValueToDateConverter
        ' before reaching InstanceHolder093 with a stored integer. dtpDueDate goes from
        ' InstanceHolder115 straight to InstanceHolder093.
        ProtectedSelfHolder040.Invoke(txtIssueDate, DayHolder.Execute("", InstanceHolder093.Execute(ValueToDateConverter.Invoke(SelfHolder042.Execute(DateTextConverter.Invoke(InstanceHolder115.Invoke(detailForm.dtpIssueDate)))), ResourceReader.ReadInt32(198660))))
        ProtectedSelfHolder040.Invoke(txtDueDate, DayHolder.Execute("", InstanceHolder093.Execute(InstanceHolder115.Invoke(detailForm.dtpDueDate), ResourceReader.ReadInt32(198664))))
        ProtectedSelfHolder040.Invoke(txtCashier, DayHolder.Execute("", Holder045.Invoke(detailForm.txtCashier)))

        ' Each check box below drives Holder009 with one of two stored Booleans. The Then and Else
        ' arms read different stored values, so the stored data decides what each check-box state
        ' does to the control.
        flag = BoolConverter.Invoke(detailForm.chkBarcode)
        If flag Then
            Holder009.Invoke(bcReceiptNumber, ResourceReader.ReadInt32(198668) <> 0)
        Else
            Holder009.Invoke(bcReceiptNumber, ResourceReader.ReadInt32(198672) <> 0)
        End If

        ' Each date text box is paired with its label, so both pass through Holder009 in the same
        ' arm and are driven by the same check box.
        flag = BoolConverter.Invoke(detailForm.chkIssueDate)
        If flag Then
            Holder009.Invoke(txtIssueDate, ResourceReader.ReadInt32(198676) <> 0)
            Holder009.Invoke(lblIssueDate, ResourceReader.ReadInt32(198680) <> 0)
        Else
            Holder009.Invoke(txtIssueDate, ResourceReader.ReadInt32(198684) <> 0)
            Holder009.Invoke(lblIssueDate, ResourceReader.ReadInt32(198688) <> 0)
        End If

        flag = BoolConverter.Invoke(detailForm.chkDueDate)
        If flag Then
            Holder009.Invoke(txtDueDate, ResourceReader.ReadInt32(198692) <> 0)
            Holder009.Invoke(lblDueDate, ResourceReader.ReadInt32(198696) <> 0)
        Else
            Holder009.Invoke(txtDueDate, ResourceReader.ReadInt32(198700) <> 0)
            Holder009.Invoke(lblDueDate, ResourceReader.ReadInt32(198704) <> 0)
        End If

        detailForm = InvoiceDetailFormHolder.Form
    End Sub

End Class
