' Fills the receipt's page header each time the header section formats, reading the on-screen
' invoice controls under ReportContext.ActiveDocument.InvoiceDetail and the company record in
' RecordStore.Product. The steps run in a fixed order: title labels by VAT checkbox and receipt
' type, customer code label, the page's remark, logo and company-block setup, company name, then
' contactText and onlineText, then the company address, then customer and document fields with
' their show/hide checkboxes. contactText and onlineText must be built before the address block,
' because every address array embeds contactText and the finished address text is then read back
' to append onlineText.
Imports Support

Partial Public Class arReceiptTaxA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on every page header format, so _pageIndex decides which remark appears. Controls it
    ''' touches only in some branches keep whatever text or image they already held.
    ''' </summary>
    Private Sub OnPageHeaderFormat(sender As Object, e As EventArgs) Handles PageHeaderSection.Format
        Dim contactText As String
        Dim onlineText As String
        ' parts is replaced by a fresh StringArrayFactory array in each block that uses it, so no
        ' slot carries over from the company-name array into an address array.
        Dim parts As String()

        ' chkVat becomes 1 or 0 and is compared with a ResourceReader integer. The two branches
        ' subtract different ResourceReader offsets from the receipt type, so each Case number is
        ' a position relative to that offset. For example, a type equal to offset + 7 runs Case 7.
        If If(BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkVat), 1, 0) = ResourceReader.ReadInt32(244804) Then
            ' Without a VAT match, only fixed StringTable2 titles are used. There is no Case 2.
            ' Case 3 sets only lblTitleSub and Case 4 only lblTitle. Any value outside the listed
            ' cases leaves both labels unchanged.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cboReceiptType) - ResourceReader.ReadInt32(244808)
                Case 0
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61895))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(295313))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61924))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(295313))
                Case 3
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(295313))
                Case 4
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62000))
                Case 5
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62047))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(295313))
                Case 6
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325741))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(295313))
                Case 7
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62131))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(303761))
                Case 8
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62176))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(303761))
                Case 9
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(62239))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(303761))
            End Select
        Else
            ' Cases 0, 1 and 6 use the same fixed titles as the first branch. Cases 3, 4, 5, 7, 8
            ' and 9 take lblTitle from the user's txtReceiptTitle text through Holder045 and
            ' SelfHolder042. Cases 7 to 9 and Case 4 pair that title with the second subtitle
            ' string, 303761.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cboReceiptType) - ResourceReader.ReadInt32(244812)
                Case 0
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61895))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(295313))
                Case 1
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(61924))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(295313))
                ' VB Select Case does not fall through, so an empty Case 2 does nothing; it does
                ' not share Case 3's body.
                Case 2
                Case 3
                    TextSetter.Invoke(lblTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtReceiptTitle)))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(295313))
                Case 4
                    TextSetter.Invoke(lblTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtReceiptTitle)))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(303761))
                Case 5
                    TextSetter.Invoke(lblTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtReceiptTitle)))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(295313))
                Case 6
                    TextSetter.Invoke(lblTitle, StringTable2.GetString(325741))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(295313))
                Case 7
                    TextSetter.Invoke(lblTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtReceiptTitle)))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(303761))
                Case 8
                    TextSetter.Invoke(lblTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtReceiptTitle)))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(303761))
                Case 9
                    TextSetter.Invoke(lblTitle, SelfHolder042.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtReceiptTitle)))
                    TextSetter.Invoke(lblTitleSub, StringTable2.GetString(303761))
            End Select
        End If

        ' The SlotHolder106 three-argument call recurs throughout the method, always with "" as
        ' its second argument. Only its integer result, compared with a ResourceReader value,
        ' decides each branch. Here a match passes a ResourceReader-derived Boolean to Holder009
        ' for lblCustomerCode. With no Else, a non-match leaves the label as it was.
        If SlotHolder106.Call(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtCustomerCode), "", ResourceReader.ReadInt32(244816) <> 0) = ResourceReader.ReadInt32(244820) Then
            Holder009.Invoke(lblCustomerCode, ResourceReader.ReadInt32(244824) <> 0)
        End If

        ' Uses And, not AndAlso, so the SpaceTrimmer and SlotHolder106 calls run even when the
        ' page index does not match. The test uses the trimmed remark, but txtRemark receives the
        ' untrimmed text. If neither branch matches, txtRemark keeps its previous text.
        If _pageIndex = ResourceReader.ReadInt32(244828) And If(SlotHolder106.Call(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtRemark1)), "", ResourceReader.ReadInt32(244832) <> 0) = ResourceReader.ReadInt32(244836), 1, 0) = ResourceReader.ReadInt32(244840) Then
            TextSetter.Invoke(txtRemark, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtRemark1))
        ElseIf If(_pageIndex = ResourceReader.ReadInt32(244844), 1, 0) = ResourceReader.ReadInt32(244848) And If(SlotHolder106.Call(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtRemark2)), "", ResourceReader.ReadInt32(244852) <> 0) = ResourceReader.ReadInt32(244856), 1, 0) = ResourceReader.ReadInt32(244860) Then
            TextSetter.Invoke(txtRemark, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtRemark2))
        End If

        ' The logo path is DatabaseModule.MessageText joined by DayHolder with the product's
        ' LogoFile, checked by SlotHolder115. Only when that check passes and chkShowLogo is
        ' ticked does the product logo load, using PictureZoomSetter. Every other route falls back
        ' to the StringTable2 295691 file, or else to LogoImageHolder.LogoImage, using RouteHolder
        ' instead.
        If SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFile)) Then
            If BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkShowLogo) Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(244864) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' This fallback is repeated in the outer Else at 104, so a change here needs the
                ' same change there.
                If SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))) Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(244868) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(244872) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' These four ReadSingle values pass through InstanceHolder108 into
                ' InstanceHolder126 for the company text boxes. They are set only on the two
                ' fallback routes; the product-logo route leaves these boxes as they were.
                InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Call(ResourceReader.ReadSingle(244876)))
                InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Call(ResourceReader.ReadSingle(244880)))
                InstanceHolder126.Invoke(txtCompanyLine, InstanceHolder108.Call(ResourceReader.ReadSingle(244884)))
                InstanceHolder126.Invoke(txtCompanyTaxId, InstanceHolder108.Call(ResourceReader.ReadSingle(244888)))
            End If
        Else
            If SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))) Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(244892) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(244896) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompanyName, InstanceHolder108.Call(ResourceReader.ReadSingle(244900)))
            InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Call(ResourceReader.ReadSingle(244904)))
            InstanceHolder126.Invoke(txtCompanyLine, InstanceHolder108.Call(ResourceReader.ReadSingle(244908)))
            InstanceHolder126.Invoke(txtCompanyTaxId, InstanceHolder108.Call(ResourceReader.ReadSingle(244912)))
        End If

        ' A match builds the company name with the branch name added; otherwise 128 uses the
        ' company name alone.
        If If(SlotHolder106.Call(RecordStore.Product.BranchName, "", ResourceReader.ReadInt32(244916) <> 0) = ResourceReader.ReadInt32(244920), 1, 0) = ResourceReader.ReadInt32(244924) Then
            ' Slot positions and the array size both come from ResourceReader. The order of the
            ' assignment lines therefore does not by itself fix the order of the pieces, and every
            ' index must stay inside the size read here.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(244928))
            parts(ResourceReader.ReadInt32(244932)) = ""
            parts(ResourceReader.ReadInt32(244936)) = SelfHolder042.Call(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(244940)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(244944)) = RecordStore.Product.BranchName
            parts(ResourceReader.ReadInt32(244948)) = StringTable2.GetString(24774)
            ' SharedHolder031 turns the filled array into the single string written to
            ' txtCompanyName.
            ProtectedSelfHolder040.Invoke(txtCompanyName, SharedHolder031.Call(parts))
        Else
            ProtectedSelfHolder040.Invoke(txtCompanyName, DayHolder.Call("", SelfHolder042.Call(RecordStore.Product.CompanyName)))
        End If

        ' contactText stays empty when no Phone/Fax branch below matches. The address arrays then
        ' carry an empty last slot after the 130359 separator.
        contactText = String.Empty
        ' Head office and branch use different StringTable2 labels (295710/295725/295746 against
        ' 295765/295780/295797), but the logic is the same. The three Phone/Fax tests are tried in
        ' order and the first match wins. The results are label + Phone + label + Fax through
        ' SharedHolder138, label + Phone, or label + Fax.
        If If(RecordStore.Product.IsHeadOffice, 1, 0) = ResourceReader.ReadInt32(244952) Then
            If If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(244956) <> 0) = ResourceReader.ReadInt32(244960), 1, 0) = ResourceReader.ReadInt32(244964) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(244968) <> 0) = ResourceReader.ReadInt32(244972), 1, 0) = ResourceReader.ReadInt32(244976) Then
                contactText = SharedHolder138.Call(StringTable2.GetString(295710), RecordStore.Product.Phone, StringTable2.GetString(295725), RecordStore.Product.Fax)
            ElseIf If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(244980) <> 0) = ResourceReader.ReadInt32(244984), 1, 0) = ResourceReader.ReadInt32(244988) And SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(244992) <> 0) = ResourceReader.ReadInt32(244996) Then
                contactText = DayHolder.Call(StringTable2.GetString(295710), RecordStore.Product.Phone)
            ElseIf SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(245000) <> 0) = ResourceReader.ReadInt32(245004) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(245008) <> 0) = ResourceReader.ReadInt32(245012), 1, 0) = ResourceReader.ReadInt32(245016) Then
                contactText = DayHolder.Call(StringTable2.GetString(295746), RecordStore.Product.Fax)
            End If
        Else
            ' This is the branch-office copy of the block above. Any change to the test pattern
            ' should be made in both.
            If If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(245020) <> 0) = ResourceReader.ReadInt32(245024), 1, 0) = ResourceReader.ReadInt32(245028) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(245032) <> 0) = ResourceReader.ReadInt32(245036), 1, 0) = ResourceReader.ReadInt32(245040) Then
                contactText = SharedHolder138.Call(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Fax)
            ElseIf If(SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(245044) <> 0) = ResourceReader.ReadInt32(245048), 1, 0) = ResourceReader.ReadInt32(245052) And SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(245056) <> 0) = ResourceReader.ReadInt32(245060) Then
                contactText = DayHolder.Call(StringTable2.GetString(295765), RecordStore.Product.Phone)
            ElseIf SlotHolder106.Call(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(245064) <> 0) = ResourceReader.ReadInt32(245068) And If(SlotHolder106.Call(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(245072) <> 0) = ResourceReader.ReadInt32(245076), 1, 0) = ResourceReader.ReadInt32(245080) Then
                contactText = DayHolder.Call(StringTable2.GetString(295797), RecordStore.Product.Fax)
            End If
        End If

        ' Same three-way pattern for Email and Website, with an empty label and 130359 between the
        ' two values. onlineText is not used until the append at 203.
        onlineText = String.Empty
        If If(SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(245084) <> 0) = ResourceReader.ReadInt32(245088), 1, 0) = ResourceReader.ReadInt32(245092) And If(SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(245096) <> 0) = ResourceReader.ReadInt32(245100), 1, 0) = ResourceReader.ReadInt32(245104) Then
            onlineText = SharedHolder138.Call("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.Website)
        ElseIf If(SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(245108) <> 0) = ResourceReader.ReadInt32(245112), 1, 0) = ResourceReader.ReadInt32(245116) And SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(245120) <> 0) = ResourceReader.ReadInt32(245124) Then
            onlineText = DayHolder.Call("", RecordStore.Product.Email)
        ElseIf SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(245128) <> 0) = ResourceReader.ReadInt32(245132) And If(SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(245136) <> 0) = ResourceReader.ReadInt32(245140), 1, 0) = ResourceReader.ReadInt32(245144) Then
            onlineText = DayHolder.Call("", RecordStore.Product.Website)
        End If

        ' Head office uses one of two layouts, chosen by comparing District, passed through
        ' SelfHolder042, with StringTable2 109006. Branch offices use a third layout at 188. All
        ' three end with separator 130359 followed by contactText.
        If If(RecordStore.Product.IsHeadOffice, 1, 0) = ResourceReader.ReadInt32(245148) Then
            If SlotHolder106.Call(SelfHolder042.Call(RecordStore.Product.District), StringTable2.GetString(109006), ResourceReader.ReadInt32(245152) <> 0) = ResourceReader.ReadInt32(245156) Then
                ' In this layout HouseNo goes in raw and is followed by 69591, and 69588 joins the
                ' other parts.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(245160))
                parts(ResourceReader.ReadInt32(245164)) = ""
                parts(ResourceReader.ReadInt32(245168)) = RecordStore.Product.HouseNo
                parts(ResourceReader.ReadInt32(245172)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(245176)) = SelfHolder042.Call(RecordStore.Product.Road)
                parts(ResourceReader.ReadInt32(245180)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(245184)) = SelfHolder042.Call(RecordStore.Product.District)
                parts(ResourceReader.ReadInt32(245188)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(245192)) = SelfHolder042.Call(RecordStore.Product.Province)
                parts(ResourceReader.ReadInt32(245196)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(245200)) = contactText
                ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(parts))
            Else
                ' This alternate head-office layout passes HouseNo through SelfHolder042. It uses
                ' 69574 and 69581 after HouseNo and Road, and 69588 after District.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(245204))
                parts(ResourceReader.ReadInt32(245208)) = ""
                parts(ResourceReader.ReadInt32(245212)) = SelfHolder042.Call(RecordStore.Product.HouseNo)
                parts(ResourceReader.ReadInt32(245216)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(245220)) = SelfHolder042.Call(RecordStore.Product.Road)
                parts(ResourceReader.ReadInt32(245224)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(245228)) = SelfHolder042.Call(RecordStore.Product.District)
                parts(ResourceReader.ReadInt32(245232)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(245236)) = SelfHolder042.Call(RecordStore.Product.Province)
                parts(ResourceReader.ReadInt32(245240)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(245244)) = contactText
                ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(parts))
            End If
        Else
            ' The branch-office layout puts 69588 between house number, road, district and
            ' province, with HouseNo unwrapped, as at 163.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(245248))
            parts(ResourceReader.ReadInt32(245252)) = ""
            parts(ResourceReader.ReadInt32(245256)) = RecordStore.Product.HouseNo
            parts(ResourceReader.ReadInt32(245260)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(245264)) = SelfHolder042.Call(RecordStore.Product.Road)
            parts(ResourceReader.ReadInt32(245268)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(245272)) = SelfHolder042.Call(RecordStore.Product.District)
            parts(ResourceReader.ReadInt32(245276)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(245280)) = SelfHolder042.Call(RecordStore.Product.Province)
            parts(ResourceReader.ReadInt32(245284)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(245288)) = contactText
            ProtectedSelfHolder040.Invoke(txtAddress, SharedHolder031.Call(parts))
        End If

        ' Or does not short-circuit, so both SlotHolder106 calls always run. This must follow the
        ' address block, because it reads txtAddress back through TextConverter and appends 130359
        ' and onlineText with InstanceHolder095. Running it earlier would let the address block
        ' overwrite the appended text.
        If If(SlotHolder106.Call(RecordStore.Product.Email, "", ResourceReader.ReadInt32(245292) <> 0) = ResourceReader.ReadInt32(245296), 1, 0) = ResourceReader.ReadInt32(245300) Or If(SlotHolder106.Call(RecordStore.Product.Website, "", ResourceReader.ReadInt32(245304) <> 0) = ResourceReader.ReadInt32(245308), 1, 0) = ResourceReader.ReadInt32(245312) Then
            ProtectedSelfHolder040.Invoke(txtAddress, InstanceHolder095.Call(TextConverter.Invoke(txtAddress), StringTable2.GetString(130359), onlineText))
        End If
        ' The tax ID is written unconditionally, even when the 101 or 116 value was set earlier on
        ' a fallback route.
        ProtectedSelfHolder040.Invoke(txtCompanyTaxId, DayHolder.Call("", RecordStore.Product.TaxId))

        ' From here every value comes from InvoiceDetail controls; the With block only shortens
        ' the references.
        With ReportContext.ActiveDocument.InvoiceDetail
            ProtectedSelfHolder040.Invoke(txtCustomerName, SelfHolder042.Call(Holder045.Invoke(.txtCustomerName)))
            ' The copy of the customer name is written through LateBoundTextSetter rather than
            ' ProtectedSelfHolder040. Its Holder009 flag is set from chkShowNameCopy at 227.
            LateBoundTextSetter.Invoke(txtCustomerNameCopy, SelfHolder042.Call(Holder045.Invoke(.txtCustomerName)))
            ProtectedSelfHolder040.Invoke(txtCustomerNo, SelfHolder042.Call(Holder045.Invoke(.txtCustomerCode)))
            ' When the SlotHolder078 test on txtContact fails, txtContact is set to "" so no
            ' earlier text stays in the header.
            If SlotHolder078.Call(PloverHolder.Invoke(.txtContact), ResourceReader.ReadInt32(245316), ResourceReader.ReadInt32(245320) <> 0) Then
                ProtectedSelfHolder040.Invoke(txtContact, SelfHolder042.Call(Holder045.Invoke(.txtContact)))
            Else
                ProtectedSelfHolder040.Invoke(txtContact, "")
            End If
            ProtectedSelfHolder040.Invoke(txtAddress1, DayHolder.Call("", SelfHolder042.Call(Holder045.Invoke(.txtAddress1))))
            ProtectedSelfHolder040.Invoke(txtAddress2, DayHolder.Call("", SelfHolder042.Call(Holder045.Invoke(.txtAddress2))))
            ProtectedSelfHolder040.Invoke(txtAddress3, DayHolder.Call("", Holder045.Invoke(.txtAddress3)))
            ' The condition tests .txtAddress1, while the value written comes from .txtAddress.
            ' With no Else, txtCustomerAddress keeps its existing text when the test fails.
            If SlotHolder078.Call(PloverHolder.Invoke(.txtAddress1), ResourceReader.ReadInt32(245324), ResourceReader.ReadInt32(245328) <> 0) Then
                ProtectedSelfHolder040.Invoke(txtCustomerAddress, Holder045.Invoke(.txtAddress))
            End If
            ProtectedSelfHolder040.Invoke(txtTaxId, DayHolder.Call("", Holder045.Invoke(.txtTaxId)))
            ProtectedSelfHolder040.Invoke(txtBranch, DayHolder.Call("", Holder045.Invoke(.txtBranch)))
            ' The document date goes from the picker through InstanceHolder115, DateTextConverter,
            ' SelfHolder042 and ValueToDateConverter. It is then formatted by InstanceHolder093
            ' with a DateFormat value cast from a ResourceReader integer. The due date at 225
            ' skips that text-and-back step.
            ProtectedSelfHolder040.Invoke(txtDocumentDate, DayHolder.Call("", InstanceHolder093.Call(ValueToDateConverter.Invoke(SelfHolder042.Call(DateTextConverter.Invoke(InstanceHolder115.Invoke(.dtpDocumentDate)))), CType(ResourceReader.ReadInt32(245332), DateFormat))))
            ProtectedSelfHolder040.Invoke(txtDueDate, DayHolder.Call("", InstanceHolder093.Call(InstanceHolder115.Invoke(.dtpDueDate), CType(ResourceReader.ReadInt32(245336), DateFormat))))
            ProtectedSelfHolder040.Invoke(txtDocumentNo, DayHolder.Call("", Holder045.Invoke(.txtDocumentNo)))
            ' Each checkbox picks one of two ResourceReader-derived Booleans for Holder009. The
            ' date label and its text box always receive their flags together, so they stay in
            ' step.
            If BoolConverter.Invoke(.chkShowNameCopy) Then
                Holder009.Invoke(txtCustomerNameCopy, ResourceReader.ReadInt32(245340) <> 0)
            Else
                Holder009.Invoke(txtCustomerNameCopy, ResourceReader.ReadInt32(245344) <> 0)
            End If
            If BoolConverter.Invoke(.chkShowDocumentDate) Then
                Holder009.Invoke(txtDocumentDate, ResourceReader.ReadInt32(245348) <> 0)
                Holder009.Invoke(lblDocumentDate, ResourceReader.ReadInt32(245352) <> 0)
            Else
                Holder009.Invoke(txtDocumentDate, ResourceReader.ReadInt32(245356) <> 0)
                Holder009.Invoke(lblDocumentDate, ResourceReader.ReadInt32(245360) <> 0)
            End If
            If BoolConverter.Invoke(.chkShowDueDate) Then
                Holder009.Invoke(txtDueDate, ResourceReader.ReadInt32(245364) <> 0)
                Holder009.Invoke(lblDueDate, ResourceReader.ReadInt32(245368) <> 0)
            Else
                Holder009.Invoke(txtDueDate, ResourceReader.ReadInt32(245372) <> 0)
                Holder009.Invoke(lblDueDate, ResourceReader.ReadInt32(245376) <> 0)
            End If
        End With
    End Sub

End Class
