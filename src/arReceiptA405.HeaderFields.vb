' Fills in the receipt report's header text and logo each time the page footer section formats. It
' reads live values from the invoice detail form, reached through ReportContext.ActiveDocument,
' and company details from RecordStore.Product. The single handler runs in a fixed order: receipt
' title and subtitle, address note and order reference, logo with its fallbacks, and company name.
' Next it builds phone/fax and web/email fragments that go into the address block, adds the tax
' number, and finally sets the customer, invoice and date fields and their print flags. Offsets,
' array sizes, slot indices and flags are read from ResourceReader by key, and most display
' strings come from StringTable2, so the literal numbers in the code are lookup keys. A control
' that a branch does not touch keeps whatever text or state it already had.
Imports Support

Partial Public Class arReceiptA405
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Handles the Format event of PageFooterSection, so ActiveReports runs it each time that
    ''' section is formatted. It dereferences ReportContext.ActiveDocument.frmInvoiceDetail without
    ''' any check, so that form must be reachable whenever the report formats.
    ''' </summary>
    Private Sub OnPageFooterFormat(sender As Object, e As EventArgs) Handles PageFooterSection.Format
        Dim strPhoneFax As String
        Dim strWebEmail As String
        ' parts is used twice. It first holds the company-name pieces and is later replaced by a
        ' fresh array for the address pieces, each array sized from its own ResourceReader key.
        Dim parts As String()
        Dim frmMaster As frmInvoiceDetail
        ' The checkbox value becomes 1 or 0 and is compared with a ResourceReader integer. Whether
        ' a ticked box selects the first Select Case therefore depends on that stored value, not
        ' on the checkbox alone.
        Dim blnCondition As Boolean = (If(BoolConverter.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.chkOfficialReceipt), 1, 0) = ResourceReader.ReadInt32(201220))
        If blnCondition Then
            ' The receipt type number is shifted by a base read from ResourceReader so that cases
            ' 0 to 8 apply. For example, a combo value equal to that base plus 3 runs Case 3. A
            ' difference below 0 or above 8 matches no case and leaves both title and subtitle
            ' unchanged.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.cboReceiptType) - ResourceReader.ReadInt32(201224)
                Case 0
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(325544))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(295313))
                Case 1
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(325593))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(295313))
                Case 2
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(325644))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(295313))
                Case 3
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(62000))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(303761))
                Case 4
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(62047))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(295313))
                Case 5
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(325741))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(295313))
                Case 6
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(62131))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(303761))
                Case 7
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(62176))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(303761))
                Case 8
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(325796))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(303761))
            End Select
        Else
            ' This branch subtracts a base read from a different ResourceReader key, so the same
            ' combo value can land on a different case than above. Cases 0, 1, 2 and 5 use the
            ' same table strings as the first branch. Cases 3, 4, 6, 7 and 8 take the title from
            ' the form's txtReceiptCaption text instead. The subtitle per case matches the first
            ' branch: cases 3, 6, 7 and 8 get one table string and the rest get the other.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.cboReceiptType) - ResourceReader.ReadInt32(201228)
                Case 0
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(325544))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(295313))
                Case 1
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(325593))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(295313))
                Case 2
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(325644))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(295313))
                Case 3
                    TextSetter.Invoke(Me.txtReceiptTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtReceiptCaption)))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(303761))
                Case 4
                    TextSetter.Invoke(Me.txtReceiptTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtReceiptCaption)))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(295313))
                Case 5
                    TextSetter.Invoke(Me.txtReceiptTitle, StringTable2.GetString(325741))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(295313))
                Case 6
                    TextSetter.Invoke(Me.txtReceiptTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtReceiptCaption)))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(303761))
                Case 7
                    TextSetter.Invoke(Me.txtReceiptTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtReceiptCaption)))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(303761))
                Case 8
                    TextSetter.Invoke(Me.txtReceiptTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtReceiptCaption)))
                    TextSetter.Invoke(Me.txtReceiptSubtitle, StringTable2.GetString(303761))
            End Select
        End If
        ' The address text is tested against "" and that result is compared with a ResourceReader
        ' value. lblAddressNote is passed a flag only when this holds; there is no Else, so on
        ' other runs the label keeps its earlier state.
        blnCondition = (SlotHolder106.Call(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtAddress), "", ResourceReader.ReadInt32(201232) <> 0) = ResourceReader.ReadInt32(201236))
        If blnCondition Then
            Holder009.Invoke(Me.lblAddressNote, ResourceReader.ReadInt32(201240) <> 0)
        End If
        ' The order number is trimmed for its empty-string test, but the untrimmed text is what
        ' goes into txtOrderReference. The quotation number is tried only when this first test
        ' fails, and both tests also require _reportCode to match a ResourceReader value. If
        ' neither test holds, txtOrderReference is left as it was.
        blnCondition = (_reportCode = ResourceReader.ReadInt32(201244)) And (If(SlotHolder106.Call(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtOrderNo)), "", ResourceReader.ReadInt32(201248) <> 0) = ResourceReader.ReadInt32(201252), 1, 0) = ResourceReader.ReadInt32(201256))
        If blnCondition Then
            TextSetter.Invoke(Me.txtOrderReference, Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtOrderNo))
        Else
            blnCondition = (If(_reportCode = ResourceReader.ReadInt32(201260), 1, 0) = ResourceReader.ReadInt32(201264)) And (If(SlotHolder106.Call(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtQuotationNo)), "", ResourceReader.ReadInt32(201268) <> 0) = ResourceReader.ReadInt32(201272), 1, 0) = ResourceReader.ReadInt32(201276))
            If blnCondition Then
                TextSetter.Invoke(Me.txtOrderReference, Holder045.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtQuotationNo))
            End If
        End If
        ' The outer test runs SlotHolder115 on the product logo path built from
        ' DatabaseModule.MessageText and Product.LogoFileName. The product logo is used only when
        ' this test holds and chkPrintLogo is set. Otherwise the code tries a second file, named
        ' by a string-table entry under the same base, and if that test also fails it uses
        ' LogoImageHolder.LogoImage.
        blnCondition = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFileName))
        Dim blnResult As Boolean
        If blnCondition Then
            blnResult = BoolConverter.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.chkPrintLogo)
            If blnResult Then
                ' The image is loaded from the same joined path that was tested just above. Only
                ' this path calls PictureZoomSetter; the two fallbacks call RouteHolder instead.
                InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFileName)))
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(201280) <> 0)
                PictureZoomSetter.Invoke(Me.picLogo)
            Else
                ' This fallback chain matches the one in the outer Else below, but its flags come
                ' from different ResourceReader keys, so each path can pass picLogo a different
                ' flag.
                blnResult = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If blnResult Then
                    InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(201284) <> 0)
                    RouteHolder.Invoke(Me.picLogo)
                Else
                    InstanceHolder113.Invoke(Me.picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(201288) <> 0)
                    RouteHolder.Invoke(Me.picLogo)
                End If
                ' After a fallback logo, the four company text boxes get a value built by
                ' InstanceHolder108 from ResourceReader singles. The product-logo path makes none
                ' of these calls, so there the boxes keep their previous setting. The outer Else
                ' does the same work with its own set of keys.
                InstanceHolder126.Invoke(Me.txtCompanyName, InstanceHolder108.Call(ResourceReader.ReadSingle(201292)))
                InstanceHolder126.Invoke(Me.txtAddressBlock, InstanceHolder108.Call(ResourceReader.ReadSingle(201296)))
                InstanceHolder126.Invoke(Me.txtCompanyContact, InstanceHolder108.Call(ResourceReader.ReadSingle(201300)))
                InstanceHolder126.Invoke(Me.txtTaxNumber, InstanceHolder108.Call(ResourceReader.ReadSingle(201304)))
            End If
        Else
            ' When the outer file test fails, the product logo is never tried, even if
            ' chkPrintLogo is ticked.
            blnResult = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If blnResult Then
                InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(201308) <> 0)
                RouteHolder.Invoke(Me.picLogo)
            Else
                InstanceHolder113.Invoke(Me.picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(201312) <> 0)
                RouteHolder.Invoke(Me.picLogo)
            End If
            InstanceHolder126.Invoke(Me.txtCompanyName, InstanceHolder108.Call(ResourceReader.ReadSingle(201316)))
            InstanceHolder126.Invoke(Me.txtAddressBlock, InstanceHolder108.Call(ResourceReader.ReadSingle(201320)))
            InstanceHolder126.Invoke(Me.txtCompanyContact, InstanceHolder108.Call(ResourceReader.ReadSingle(201324)))
            InstanceHolder126.Invoke(Me.txtTaxNumber, InstanceHolder108.Call(ResourceReader.ReadSingle(201328)))
        End If
        ' When the BranchName test holds, the company name is built from slots of a string array.
        ' The array length and every slot position come from ResourceReader, so the final order
        ' follows those stored indices, and one slot is explicitly set to "". Otherwise
        ' CompanyName goes through SelfHolder042 and is passed to DayHolder.Call with "" as its
        ' first argument.
        blnResult = (If(SlotHolder106.Call(RecordStore.Product.BranchName, "", ResourceReader.ReadInt32(201332) <> 0) = ResourceReader.ReadInt32(201336), 1, 0) = ResourceReader.ReadInt32(201340))
        If blnResult Then
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(201344))
            parts(ResourceReader.ReadInt32(201348)) = ""
            parts(ResourceReader.ReadInt32(201352)) = SelfHolder042.Call(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(201356)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(201360)) = RecordStore.Product.BranchName
            parts(ResourceReader.ReadInt32(201364)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(Me.txtCompanyName, SharedHolder031.Call(parts))
        Else
            ProtectedSelfHolder040.Invoke(Me.txtCompanyName, DayHolder.Call("", SelfHolder042.Call(RecordStore.Product.CompanyName)))
        End If
        ' strPhoneFax is reset here and set by at most one of the branches below. If no test
        ' holds, it stays String.Empty and is still placed into the address array.
        strPhoneFax = String.Empty
        ' SingleLineAddress only chooses which label strings are used for phone and fax; the three
        ' tests are laid out the same way in both branches.
        blnResult = (If(RecordStore.Product.SingleLineAddress, 1, 0) = ResourceReader.ReadInt32(201368))
        If blnResult Then
            ' The three tests check Phone and Fax in different combinations. The first wraps both
            ' in the If(...,1,0) comparison, the second wraps Phone and compares Fax directly, and
            ' the third compares Phone directly and wraps Fax. Only the first passes both values,
            ' each with its own label, to SharedHolder138; the other two pass one label and one
            ' value to DayHolder.Call.
            blnCondition = (If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(201372) <> 0) = ResourceReader.ReadInt32(201376), 1, 0) = ResourceReader.ReadInt32(201380)) And (If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(201384) <> 0) = ResourceReader.ReadInt32(201388), 1, 0) = ResourceReader.ReadInt32(201392))
            If blnCondition Then
                strPhoneFax = SharedHolder138.Call(StringTable2.GetString(295710), RecordStore.Product.Phone, StringTable2.GetString(295725), RecordStore.Product.Fax)
            Else
                blnResult = (If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(201396) <> 0) = ResourceReader.ReadInt32(201400), 1, 0) = ResourceReader.ReadInt32(201404)) And (SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(201408) <> 0) = ResourceReader.ReadInt32(201412))
                If blnResult Then
                    strPhoneFax = DayHolder.Call(StringTable2.GetString(295710), RecordStore.Product.Phone)
                Else
                    blnResult = (SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(201416) <> 0) = ResourceReader.ReadInt32(201420)) And (If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(201424) <> 0) = ResourceReader.ReadInt32(201428), 1, 0) = ResourceReader.ReadInt32(201432))
                    If blnResult Then
                        strPhoneFax = DayHolder.Call(StringTable2.GetString(295746), RecordStore.Product.Fax)
                    End If
                End If
            End If
        Else
            blnResult = (If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(201436) <> 0) = ResourceReader.ReadInt32(201440), 1, 0) = ResourceReader.ReadInt32(201444)) And (If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(201448) <> 0) = ResourceReader.ReadInt32(201452), 1, 0) = ResourceReader.ReadInt32(201456))
            If blnResult Then
                strPhoneFax = SharedHolder138.Call(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Fax)
            Else
                blnResult = (If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(201460) <> 0) = ResourceReader.ReadInt32(201464), 1, 0) = ResourceReader.ReadInt32(201468)) And (SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(201472) <> 0) = ResourceReader.ReadInt32(201476))
                If blnResult Then
                    strPhoneFax = DayHolder.Call(StringTable2.GetString(295765), RecordStore.Product.Phone)
                Else
                    blnResult = (SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(201480) <> 0) = ResourceReader.ReadInt32(201484)) And (If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(201488) <> 0) = ResourceReader.ReadInt32(201492), 1, 0) = ResourceReader.ReadInt32(201496))
                    If blnResult Then
                        strPhoneFax = DayHolder.Call(StringTable2.GetString(295797), RecordStore.Product.Fax)
                    End If
                End If
            End If
        End If
        ' strWebEmail follows the same three-test pattern with Email and Website. Both values are
        ' joined by the string-table separator also used between address parts, or only one value
        ' is used, otherwise it stays String.Empty. Its first argument is "" instead of a label.
        strWebEmail = String.Empty
        blnResult = (If(SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(201500) <> 0) = ResourceReader.ReadInt32(201504), 1, 0) = ResourceReader.ReadInt32(201508)) And (If(SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(201512) <> 0) = ResourceReader.ReadInt32(201516), 1, 0) = ResourceReader.ReadInt32(201520))
        If blnResult Then
            strWebEmail = SharedHolder138.Call("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.Website)
        Else
            blnResult = (If(SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(201524) <> 0) = ResourceReader.ReadInt32(201528), 1, 0) = ResourceReader.ReadInt32(201532)) And (SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(201536) <> 0) = ResourceReader.ReadInt32(201540))
            If blnResult Then
                strWebEmail = DayHolder.Call("", RecordStore.Product.Email)
            Else
                blnResult = (SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(201544) <> 0) = ResourceReader.ReadInt32(201548)) And (If(SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(201552) <> 0) = ResourceReader.ReadInt32(201556), 1, 0) = ResourceReader.ReadInt32(201560))
                If blnResult Then
                    strWebEmail = DayHolder.Call("", RecordStore.Product.Website)
                End If
            End If
        End If
        ' Three address layouts are built. For single-line addresses, a City test against a
        ' string-table value picks between two sets of separators; multi-line addresses use a
        ' third set. Each layout fills a fresh array whose size and slot positions come from
        ' ResourceReader, puts strPhoneFax last, and passes the array to SharedHolder031 to
        ' replace the txtAddressBlock text.
        blnResult = (If(RecordStore.Product.SingleLineAddress, 1, 0) = ResourceReader.ReadInt32(201564))
        If blnResult Then
            blnCondition = (SlotHolder106.Call(SelfHolder042.Call(RecordStore.Product.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(201568) <> 0) = ResourceReader.ReadInt32(201572))
            If blnCondition Then
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(201576))
                parts(ResourceReader.ReadInt32(201580)) = ""
                parts(ResourceReader.ReadInt32(201584)) = RecordStore.Product.Street
                parts(ResourceReader.ReadInt32(201588)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(201592)) = SelfHolder042.Call(RecordStore.Product.District)
                parts(ResourceReader.ReadInt32(201596)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(201600)) = SelfHolder042.Call(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(201604)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(201608)) = SelfHolder042.Call(RecordStore.Product.Province)
                parts(ResourceReader.ReadInt32(201612)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(201616)) = strPhoneFax
                ProtectedSelfHolder040.Invoke(Me.txtAddressBlock, SharedHolder031.Call(parts))
            Else
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(201620))
                parts(ResourceReader.ReadInt32(201624)) = ""
                parts(ResourceReader.ReadInt32(201628)) = SelfHolder042.Call(RecordStore.Product.Street)
                parts(ResourceReader.ReadInt32(201632)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(201636)) = SelfHolder042.Call(RecordStore.Product.District)
                parts(ResourceReader.ReadInt32(201640)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(201644)) = SelfHolder042.Call(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(201648)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(201652)) = SelfHolder042.Call(RecordStore.Product.Province)
                parts(ResourceReader.ReadInt32(201656)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(201660)) = strPhoneFax
                ProtectedSelfHolder040.Invoke(Me.txtAddressBlock, SharedHolder031.Call(parts))
            End If
        Else
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(201664))
            parts(ResourceReader.ReadInt32(201668)) = ""
            parts(ResourceReader.ReadInt32(201672)) = RecordStore.Product.Street
            parts(ResourceReader.ReadInt32(201676)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(201680)) = SelfHolder042.Call(RecordStore.Product.District)
            parts(ResourceReader.ReadInt32(201684)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(201688)) = SelfHolder042.Call(RecordStore.Product.City)
            parts(ResourceReader.ReadInt32(201692)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(201696)) = SelfHolder042.Call(RecordStore.Product.Province)
            parts(ResourceReader.ReadInt32(201700)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(201704)) = strPhoneFax
            ProtectedSelfHolder040.Invoke(Me.txtAddressBlock, SharedHolder031.Call(parts))
        End If
        ' Unlike the tests above, this one joins the Email and Website checks with Or, so the
        ' web/email fragment is appended when either check passes. It reads the current
        ' txtAddressBlock text back through TextConverter, so it must run after the address block
        ' has been assigned.
        blnResult = (If(SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(201708) <> 0) = ResourceReader.ReadInt32(201712), 1, 0) = ResourceReader.ReadInt32(201716)) Or (If(SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(201720) <> 0) = ResourceReader.ReadInt32(201724), 1, 0) = ResourceReader.ReadInt32(201728))
        If blnResult Then
            ProtectedSelfHolder040.Invoke(Me.txtAddressBlock, InstanceHolder095.Call(TextConverter.Invoke(Me.txtAddressBlock), StringTable2.GetString(130359), strWebEmail))
        End If
        ' txtTaxNumber must be set before the next step, which reads it back through TextConverter
        ' and trims it. Swapping the two steps would append whatever txtTaxNumber held before this
        ' run.
        ProtectedSelfHolder040.Invoke(Me.txtTaxNumber, DayHolder.Call("", RecordStore.Product.TaxNumber))
        ' The tax text is appended on every run, with one of two labels chosen by
        ' SingleLineAddress. No test for an empty TaxNumber is made here.
        blnResult = (If(RecordStore.Product.SingleLineAddress, 1, 0) = ResourceReader.ReadInt32(201732))
        If blnResult Then
            ProtectedSelfHolder040.Invoke(Me.txtAddressBlock, InstanceHolder095.Call(TextConverter.Invoke(Me.txtAddressBlock), StringTable2.GetString(326298), SpaceTrimmer.Invoke(TextConverter.Invoke(Me.txtTaxNumber))))
        Else
            ProtectedSelfHolder040.Invoke(Me.txtAddressBlock, InstanceHolder095.Call(TextConverter.Invoke(Me.txtAddressBlock), StringTable2.GetString(326349), SpaceTrimmer.Invoke(TextConverter.Invoke(Me.txtTaxNumber))))
        End If
        ' frmMaster is a local alias for the form, so the remaining reads avoid repeating the
        ' ReportContext chain.
        frmMaster = ReportContext.ActiveDocument.frmInvoiceDetail
        ProtectedSelfHolder040.Invoke(Me.txtCustomerName, SelfHolder042.Call(Holder045.Invoke(frmMaster.txtCustomerName)))
        ' The delivery name reuses the customer name but is set through LateBoundTextSetter
        ' instead of ProtectedSelfHolder040. Whether it prints is decided by chkPrintDeliveryName
        ' further down.
        LateBoundTextSetter.Invoke(Me.txtDeliveryName, SelfHolder042.Call(Holder045.Invoke(frmMaster.txtCustomerName)))
        ProtectedSelfHolder040.Invoke(Me.txtCustomerAddress, SelfHolder042.Call(Holder045.Invoke(frmMaster.txtAddress)))
        ' txtContact is set to "" when the contact-person test fails, so it is written on every
        ' run. txtSalesman, by contrast, is written only when the invoice-number test holds.
        blnResult = SlotHolder078.Call(PloverHolder.Invoke(frmMaster.txtContactPerson), ResourceReader.ReadInt32(201736), ResourceReader.ReadInt32(201740) <> 0)
        If blnResult Then
            ProtectedSelfHolder040.Invoke(Me.txtContact, SelfHolder042.Call(Holder045.Invoke(frmMaster.txtContactPerson)))
        Else
            ProtectedSelfHolder040.Invoke(Me.txtContact, "")
        End If
        ProtectedSelfHolder040.Invoke(Me.txtInvoiceNo, DayHolder.Call("", SelfHolder042.Call(Holder045.Invoke(frmMaster.txtInvoiceNo))))
        ProtectedSelfHolder040.Invoke(Me.txtPONumber, DayHolder.Call("", SelfHolder042.Call(Holder045.Invoke(frmMaster.txtPONumber))))
        ProtectedSelfHolder040.Invoke(Me.txtTerms, DayHolder.Call("", Holder045.Invoke(frmMaster.cboTerms)))
        blnResult = SlotHolder078.Call(PloverHolder.Invoke(frmMaster.txtInvoiceNo), ResourceReader.ReadInt32(201744), ResourceReader.ReadInt32(201748) <> 0)
        If blnResult Then
            ProtectedSelfHolder040.Invoke(Me.txtSalesman, Holder045.Invoke(frmMaster.txtEmployeeName))
        End If
        ProtectedSelfHolder040.Invoke(Me.txtShipTo, DayHolder.Call("", Holder045.Invoke(frmMaster.txtShipToAddress)))
        ProtectedSelfHolder040.Invoke(Me.txtRemarks, DayHolder.Call("", Holder045.Invoke(frmMaster.txtRemarksEntry)))
        ' The invoice date passes through DateTextConverter, SelfHolder042 and
        ' ValueToDateConverter before formatting. The due date sends the InstanceHolder115 value
        ' straight to InstanceHolder093. Both formats are a ResourceReader integer cast to the
        ' DateFormat enumeration.
        ProtectedSelfHolder040.Invoke(Me.txtInvoiceDate, DayHolder.Call("", InstanceHolder093.Call(ValueToDateConverter.Invoke(SelfHolder042.Call(DateTextConverter.Invoke(InstanceHolder115.Invoke(frmMaster.dtpInvoiceDate)))), CType(ResourceReader.ReadInt32(201752), DateFormat))))
        ProtectedSelfHolder040.Invoke(Me.txtDueDate, DayHolder.Call("", InstanceHolder093.Call(InstanceHolder115.Invoke(frmMaster.dtpDueDate), CType(ResourceReader.ReadInt32(201756), DateFormat))))
        ProtectedSelfHolder040.Invoke(Me.txtReferenceNo, DayHolder.Call("", Holder045.Invoke(frmMaster.txtReferenceNo)))
        ' Each print checkbox passes one of two ResourceReader flags in both branches, so these
        ' controls are updated on every run. For the two dates, the text box and its label each
        ' get their own flag.
        blnResult = BoolConverter.Invoke(frmMaster.chkPrintDeliveryName)
        If blnResult Then
            Holder009.Invoke(Me.txtDeliveryName, ResourceReader.ReadInt32(201760) <> 0)
        Else
            Holder009.Invoke(Me.txtDeliveryName, ResourceReader.ReadInt32(201764) <> 0)
        End If
        blnResult = BoolConverter.Invoke(frmMaster.chkPrintInvoiceDate)
        If blnResult Then
            Holder009.Invoke(Me.txtInvoiceDate, ResourceReader.ReadInt32(201768) <> 0)
            Holder009.Invoke(Me.lblInvoiceDate, ResourceReader.ReadInt32(201772) <> 0)
        Else
            Holder009.Invoke(Me.txtInvoiceDate, ResourceReader.ReadInt32(201776) <> 0)
            Holder009.Invoke(Me.lblInvoiceDate, ResourceReader.ReadInt32(201780) <> 0)
        End If
        blnResult = BoolConverter.Invoke(frmMaster.chkPrintDueDate)
        If blnResult Then
            Holder009.Invoke(Me.txtDueDate, ResourceReader.ReadInt32(201784) <> 0)
            Holder009.Invoke(Me.lblDueDate, ResourceReader.ReadInt32(201788) <> 0)
        Else
            Holder009.Invoke(Me.txtDueDate, ResourceReader.ReadInt32(201792) <> 0)
            Holder009.Invoke(Me.lblDueDate, ResourceReader.ReadInt32(201796) <> 0)
        End If
        frmMaster = InvoiceDetailFormHolder.Form
    End Sub
End Class
