' Fills the receipt's page header each time PageHeader1 is formatted, reading the active
' document's InvoiceDetail controls, RecordStore.Defaults and the class field _printPass. The copy
' caption, its font and height, and the status and additional-copy texts are chosen from the
' original flag and the print count. Then it sets the notes label, the pass-specific print text,
' and the logo with its fallbacks. The company name, info and footer are composed from the
' defaults, and the customer, tax, date and time fields are copied from the document. Order
' matters: _strPhones and _strContacts must be built before txtCompanyInfo is composed and then
' appended to.
Imports DataDynamics.ActiveReports
Imports Support

Partial Public Class arReceiptTaxA403
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Every value written here is recomputed on each Format call. A control is only reset when the
    ''' branch taken writes to it, so a branch that skips a control leaves the text from the
    ''' previous header pass in place.
    ''' </summary>
    Private Sub OnPageHeaderFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        Dim _strPhones As String
        Dim _strContacts As String
        Dim _strParts As String()
        ' chkOriginal is turned into 1 or 0 and compared with a stored integer. That comparison
        ' picks between two Select blocks, and their cases match one for one.
        If If(BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkOriginal), 1, 0) = ResourceReader.ReadInt32(252328) Then
            ' The count is shifted by a stored offset, and only results 0 to 5 have a case. For
            ' example, a count equal to the offset plus 6 matches nothing, so txtCopyType,
            ' txtLblPrintStatusData and txtAdditionalCopyText keep whatever they held before.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtPrintCount) - ResourceReader.ReadInt32(252332)
                Case 0
                    ' Every case uses font family key 295511. Only the Single and Integer passed
                    ' to FontFactory.Run change from case to case, and so do the height and the
                    ' Holder017 value.
                    TextSetter.Invoke(Me.txtCopyType, StringTable2.GetString(62000))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252336), ResourceReader.ReadInt32(252340)))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, "")
                    ' txtAdditionalCopyText alternates between two keys. Cases 1 and 2 use 326111
                    ' and all other cases use 326249, in both Select blocks.
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326249))
                    ReportControlHeightSetter.Invoke(Me.txtCopyType, InstanceHolder108.Run(ResourceReader.ReadSingle(252344)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252348))
                Case 1
                    TextSetter.Invoke(Me.txtCopyType, StringTable2.GetString(328012))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252352), ResourceReader.ReadInt32(252356)))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, "")
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326111))
                    ReportControlHeightSetter.Invoke(Me.txtCopyType, InstanceHolder108.Run(ResourceReader.ReadSingle(252360)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252364))
                ' Case 2 is the only case that puts text into txtLblPrintStatusData. It is also
                ' the only case that skips the ReportControlHeightSetter call, so txtCopyType keeps that
                ' setting from the design.
                Case 2
                    TextSetter.Invoke(Me.txtCopyType, StringTable2.GetString(62108))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, StringTable2.GetString(324404))
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326111))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252368), ResourceReader.ReadInt32(252372)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252376))
                Case 3
                    TextSetter.Invoke(Me.txtCopyType, StringTable2.GetString(62131))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, "")
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326249))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252380), ResourceReader.ReadInt32(252384)))
                    ReportControlHeightSetter.Invoke(Me.txtCopyType, InstanceHolder108.Run(ResourceReader.ReadSingle(252388)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252392))
                Case 4
                    TextSetter.Invoke(Me.txtCopyType, StringTable2.GetString(328075))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, "")
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326249))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252396), ResourceReader.ReadInt32(252400)))
                    ReportControlHeightSetter.Invoke(Me.txtCopyType, InstanceHolder108.Run(ResourceReader.ReadSingle(252404)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252408))
                Case 5
                    TextSetter.Invoke(Me.txtCopyType, StringTable2.GetString(325796))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, "")
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326249))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252412), ResourceReader.ReadInt32(252416)))
                    ReportControlHeightSetter.Invoke(Me.txtCopyType, InstanceHolder108.Run(ResourceReader.ReadSingle(252420)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252424))
            End Select
        Else
            ' This block mirrors the first, with one difference. Cases 0, 1, 3, 4 and 5 take the
            ' txtCopyType caption from the document's txtCopyTitle, passed through Holder045 and
            ' SelfHolder042, instead of from the string table.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtPrintCount) - ResourceReader.ReadInt32(252428)
                Case 0
                    TextSetter.Invoke(Me.txtCopyType, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtCopyTitle)))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252432), ResourceReader.ReadInt32(252436)))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, "")
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326249))
                    ReportControlHeightSetter.Invoke(Me.txtCopyType, InstanceHolder108.Run(ResourceReader.ReadSingle(252440)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252444))
                Case 1
                    TextSetter.Invoke(Me.txtCopyType, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtCopyTitle)))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252448), ResourceReader.ReadInt32(252452)))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, "")
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326111))
                    ReportControlHeightSetter.Invoke(Me.txtCopyType, InstanceHolder108.Run(ResourceReader.ReadSingle(252456)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252460))
                ' Case 2 here is identical in content to case 2 of the first block: the same
                ' caption key 62108 and status key 324404. As there, it is the only case that
                ' leaves the height alone and fills txtLblPrintStatusData.
                Case 2
                    TextSetter.Invoke(Me.txtCopyType, StringTable2.GetString(62108))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, StringTable2.GetString(324404))
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326111))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252464), ResourceReader.ReadInt32(252468)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252472))
                Case 3
                    TextSetter.Invoke(Me.txtCopyType, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtCopyTitle)))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, "")
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326249))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252476), ResourceReader.ReadInt32(252480)))
                    ReportControlHeightSetter.Invoke(Me.txtCopyType, InstanceHolder108.Run(ResourceReader.ReadSingle(252484)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252488))
                Case 4
                    TextSetter.Invoke(Me.txtCopyType, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtCopyTitle)))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, "")
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326249))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252492), ResourceReader.ReadInt32(252496)))
                    ReportControlHeightSetter.Invoke(Me.txtCopyType, InstanceHolder108.Run(ResourceReader.ReadSingle(252500)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252504))
                Case 5
                    TextSetter.Invoke(Me.txtCopyType, SelfHolder042.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtCopyTitle)))
                    TextSetter.Invoke(Me.txtLblPrintStatusData, "")
                    TextSetter.Invoke(Me.txtAdditionalCopyText, StringTable2.GetString(326249))
                    Holder0452.Invoke(Me.txtCopyType, FontFactory.Run(StringTable2.GetString(295511), ResourceReader.ReadSingle(252508), ResourceReader.ReadInt32(252512)))
                    ReportControlHeightSetter.Invoke(Me.txtCopyType, InstanceHolder108.Run(ResourceReader.ReadSingle(252516)))
                    Holder017.Invoke(Me.txtCopyType, ResourceReader.ReadInt32(252520))
            End Select
        End If

        ' txtNotes is compared with an empty string through SlotHolder106. Only when the result
        ' equals a stored value is a flag written to lblNotes; otherwise lblNotes is not touched.
        If SlotHolder106.Run(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtNotes), "", ResourceReader.ReadInt32(252524) <> 0) = ResourceReader.ReadInt32(252528) Then Holder009.Invoke(Me.lblNotes, ResourceReader.ReadInt32(252532) <> 0)

        ' The first and second print texts are matched against _printPass. Because And is used
        ' rather than AndAlso, the trim and compare on the text run even when the pass test fails.
        ' If neither branch matches, txtPrintText keeps its earlier value.
        If (_printPass = ResourceReader.ReadInt32(252536)) And (If(SlotHolder106.Run(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtFirstPrintText)), "", ResourceReader.ReadInt32(252540) <> 0) = ResourceReader.ReadInt32(252544), 1, 0) = ResourceReader.ReadInt32(252548)) Then
            TextSetter.Invoke(Me.txtPrintText, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtFirstPrintText))
        ElseIf (If(_printPass = ResourceReader.ReadInt32(252552), 1, 0) = ResourceReader.ReadInt32(252556)) And (If(SlotHolder106.Run(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtSecondPrintText)), "", ResourceReader.ReadInt32(252560) <> 0) = ResourceReader.ReadInt32(252564), 1, 0) = ResourceReader.ReadInt32(252568)) Then
            TextSetter.Invoke(Me.txtPrintText, Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtSecondPrintText))
        End If

        ' The logo path is built by joining DatabaseModule.MessageText with the configured logo
        ' file name. It is tested through SlotHolder115 before anything is loaded.
        If SlotHolder115.Run(DayHolder.Run(DatabaseModule.MessageText, RecordStore.Defaults.LogoFileName)) Then
            ' Only this path uses PictureZoomSetter and leaves the four company text controls as
            ' designed. Every other logo path calls RouteHolder and resets those controls through
            ' InstanceHolder126.
            If BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkShowLogo) Then
                InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Run(DayHolder.Run(DatabaseModule.MessageText, RecordStore.Defaults.LogoFileName)))
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(252572) <> 0)
                PictureZoomSetter.Invoke(Me.picLogo)
            Else
                ' This is the fallback order when chkShowLogo is off: first the fixed file name
                ' from key 295691, and if its test fails, the built-in LogoImageHolder.LogoImage.
                If SlotHolder115.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691))) Then
                    InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(252576) <> 0)
                    RouteHolder.Invoke(Me.picLogo)
                Else
                    InstanceHolder113.Invoke(Me.picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(252580) <> 0)
                    RouteHolder.Invoke(Me.picLogo)
                End If
                InstanceHolder126.Invoke(Me.txtCompanyName, InstanceHolder108.Run(ResourceReader.ReadSingle(252584)))
                InstanceHolder126.Invoke(Me.txtCompanyInfo, InstanceHolder108.Run(ResourceReader.ReadSingle(252588)))
                InstanceHolder126.Invoke(Me.txtCompanyDetails, InstanceHolder108.Run(ResourceReader.ReadSingle(252592)))
                InstanceHolder126.Invoke(Me.txtCompanyFooter, InstanceHolder108.Run(ResourceReader.ReadSingle(252596)))
            End If
        Else
            ' This is the same two-step fallback as the inner Else above, used when the configured
            ' logo file's test fails. Here the chkShowLogo setting is not consulted at all.
            If SlotHolder115.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691))) Then
                InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Run(DayHolder.Run(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(252600) <> 0)
                RouteHolder.Invoke(Me.picLogo)
            Else
                InstanceHolder113.Invoke(Me.picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(252604) <> 0)
                RouteHolder.Invoke(Me.picLogo)
            End If
            InstanceHolder126.Invoke(Me.txtCompanyName, InstanceHolder108.Run(ResourceReader.ReadSingle(252608)))
            InstanceHolder126.Invoke(Me.txtCompanyInfo, InstanceHolder108.Run(ResourceReader.ReadSingle(252612)))
            InstanceHolder126.Invoke(Me.txtCompanyDetails, InstanceHolder108.Run(ResourceReader.ReadSingle(252616)))
            InstanceHolder126.Invoke(Me.txtCompanyFooter, InstanceHolder108.Run(ResourceReader.ReadSingle(252620)))
        End If

        ' When CompanyTitle passes the comparison, the name is built from five slots: an empty
        ' lead, CompanyName, a separator, the title and a closing string, then joined by
        ' SharedHolder031. Array size and slot indices are stored values, so any new slot needs
        ' both to be kept in step.
        If If(SlotHolder106.Run(RecordStore.Defaults.CompanyTitle, "", ResourceReader.ReadInt32(252624) <> 0) = ResourceReader.ReadInt32(252628), 1, 0) = ResourceReader.ReadInt32(252632) Then
            _strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(252636))
            _strParts(ResourceReader.ReadInt32(252640)) = ""
            _strParts(ResourceReader.ReadInt32(252644)) = SelfHolder042.Run(RecordStore.Defaults.CompanyName)
            _strParts(ResourceReader.ReadInt32(252648)) = StringTable2.GetString(344)
            _strParts(ResourceReader.ReadInt32(252652)) = RecordStore.Defaults.CompanyTitle
            _strParts(ResourceReader.ReadInt32(252656)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(Me.txtCompanyName, SharedHolder031.Run(_strParts))
        Else
            ProtectedSelfHolder040.Invoke(Me.txtCompanyName, DayHolder.Run("", SelfHolder042.Run(RecordStore.Defaults.CompanyName)))
        End If

        ' _strPhones ends up empty when none of the three branches match. The branches produce
        ' Phone plus Mobile, Phone only, or Mobile only. UseTradeName only decides which label
        ' keys are put in front.
        _strPhones = String.Empty
        If If(RecordStore.Defaults.UseTradeName, 1, 0) = ResourceReader.ReadInt32(252660) Then
            If (If(SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(252664) <> 0) = ResourceReader.ReadInt32(252668), 1, 0) = ResourceReader.ReadInt32(252672)) And (If(SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(252676) <> 0) = ResourceReader.ReadInt32(252680), 1, 0) = ResourceReader.ReadInt32(252684)) Then
                _strPhones = SharedHolder138.Run(StringTable2.GetString(295710), RecordStore.Defaults.Phone, StringTable2.GetString(295725), RecordStore.Defaults.Mobile)
            ElseIf (If(SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(252688) <> 0) = ResourceReader.ReadInt32(252692), 1, 0) = ResourceReader.ReadInt32(252696)) And (SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(252700) <> 0) = ResourceReader.ReadInt32(252704)) Then
                _strPhones = DayHolder.Run(StringTable2.GetString(295710), RecordStore.Defaults.Phone)
            ElseIf (SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(252708) <> 0) = ResourceReader.ReadInt32(252712)) And (If(SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(252716) <> 0) = ResourceReader.ReadInt32(252720), 1, 0) = ResourceReader.ReadInt32(252724)) Then
                _strPhones = DayHolder.Run(StringTable2.GetString(295746), RecordStore.Defaults.Mobile)
            End If
        Else
            If (If(SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(252728) <> 0) = ResourceReader.ReadInt32(252732), 1, 0) = ResourceReader.ReadInt32(252736)) And (If(SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(252740) <> 0) = ResourceReader.ReadInt32(252744), 1, 0) = ResourceReader.ReadInt32(252748)) Then
                _strPhones = SharedHolder138.Run(StringTable2.GetString(295765), RecordStore.Defaults.Phone, StringTable2.GetString(295780), RecordStore.Defaults.Mobile)
            ElseIf (If(SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(252752) <> 0) = ResourceReader.ReadInt32(252756), 1, 0) = ResourceReader.ReadInt32(252760)) And (SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(252764) <> 0) = ResourceReader.ReadInt32(252768)) Then
                _strPhones = DayHolder.Run(StringTable2.GetString(295765), RecordStore.Defaults.Phone)
            ElseIf (SlotHolder106.Run(RecordStore.Defaults.Phone, "", ResourceReader.ReadInt32(252772) <> 0) = ResourceReader.ReadInt32(252776)) And (If(SlotHolder106.Run(RecordStore.Defaults.Mobile, "", ResourceReader.ReadInt32(252780) <> 0) = ResourceReader.ReadInt32(252784), 1, 0) = ResourceReader.ReadInt32(252788)) Then
                _strPhones = DayHolder.Run(StringTable2.GetString(295797), RecordStore.Defaults.Mobile)
            End If
        End If

        ' The same three-way pattern is applied to Email and Website, with key 130359 between them
        ' when both are used. An empty result is only appended later if the check at the end
        ' passes.
        _strContacts = String.Empty
        If (If(SlotHolder106.Run(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(252792) <> 0) = ResourceReader.ReadInt32(252796), 1, 0) = ResourceReader.ReadInt32(252800)) And (If(SlotHolder106.Run(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(252804) <> 0) = ResourceReader.ReadInt32(252808), 1, 0) = ResourceReader.ReadInt32(252812)) Then
            _strContacts = SharedHolder138.Run("", RecordStore.Defaults.Email, StringTable2.GetString(130359), RecordStore.Defaults.Website)
        ElseIf (If(SlotHolder106.Run(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(252816) <> 0) = ResourceReader.ReadInt32(252820), 1, 0) = ResourceReader.ReadInt32(252824)) And (SlotHolder106.Run(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(252828) <> 0) = ResourceReader.ReadInt32(252832)) Then
            _strContacts = DayHolder.Run("", RecordStore.Defaults.Email)
        ElseIf (SlotHolder106.Run(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(252836) <> 0) = ResourceReader.ReadInt32(252840)) And (If(SlotHolder106.Run(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(252844) <> 0) = ResourceReader.ReadInt32(252848), 1, 0) = ResourceReader.ReadInt32(252852)) Then
            _strContacts = DayHolder.Run("", RecordStore.Defaults.Website)
        End If

        ' txtCompanyInfo is rebuilt from scratch here: profession, address, city and postal code,
        ' with _strPhones last. This is why _strPhones must already be computed. The City
        ' comparison against key 109006 only changes the separator keys used.
        If If(RecordStore.Defaults.UseTradeName, 1, 0) = ResourceReader.ReadInt32(252856) Then
            If SlotHolder106.Run(SelfHolder042.Run(RecordStore.Defaults.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(252860) <> 0) = ResourceReader.ReadInt32(252864) Then
                _strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(252868))
                _strParts(ResourceReader.ReadInt32(252872)) = ""
                _strParts(ResourceReader.ReadInt32(252876)) = RecordStore.Defaults.Profession
                _strParts(ResourceReader.ReadInt32(252880)) = StringTable2.GetString(69591)
                _strParts(ResourceReader.ReadInt32(252884)) = SelfHolder042.Run(RecordStore.Defaults.Address)
                _strParts(ResourceReader.ReadInt32(252888)) = StringTable2.GetString(69588)
                _strParts(ResourceReader.ReadInt32(252892)) = SelfHolder042.Run(RecordStore.Defaults.City)
                _strParts(ResourceReader.ReadInt32(252896)) = StringTable2.GetString(69588)
                _strParts(ResourceReader.ReadInt32(252900)) = SelfHolder042.Run(RecordStore.Defaults.PostalCode)
                _strParts(ResourceReader.ReadInt32(252904)) = StringTable2.GetString(130359)
                _strParts(ResourceReader.ReadInt32(252908)) = _strPhones
                ProtectedSelfHolder040.Invoke(Me.txtCompanyInfo, SharedHolder031.Run(_strParts))
            Else
                _strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(252912))
                _strParts(ResourceReader.ReadInt32(252916)) = ""
                _strParts(ResourceReader.ReadInt32(252920)) = SelfHolder042.Run(RecordStore.Defaults.Profession)
                _strParts(ResourceReader.ReadInt32(252924)) = StringTable2.GetString(69574)
                _strParts(ResourceReader.ReadInt32(252928)) = SelfHolder042.Run(RecordStore.Defaults.Address)
                _strParts(ResourceReader.ReadInt32(252932)) = StringTable2.GetString(69581)
                _strParts(ResourceReader.ReadInt32(252936)) = SelfHolder042.Run(RecordStore.Defaults.City)
                _strParts(ResourceReader.ReadInt32(252940)) = StringTable2.GetString(69588)
                _strParts(ResourceReader.ReadInt32(252944)) = SelfHolder042.Run(RecordStore.Defaults.PostalCode)
                _strParts(ResourceReader.ReadInt32(252948)) = StringTable2.GetString(130359)
                _strParts(ResourceReader.ReadInt32(252952)) = _strPhones
                ProtectedSelfHolder040.Invoke(Me.txtCompanyInfo, SharedHolder031.Run(_strParts))
            End If
        Else
            ' Without the trade-name setting, key 69588 separates every field. The same
            ' eleven-slot layout ends with key 130359 and the phone text.
            _strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(252956))
            _strParts(ResourceReader.ReadInt32(252960)) = ""
            _strParts(ResourceReader.ReadInt32(252964)) = RecordStore.Defaults.Profession
            _strParts(ResourceReader.ReadInt32(252968)) = StringTable2.GetString(69588)
            _strParts(ResourceReader.ReadInt32(252972)) = SelfHolder042.Run(RecordStore.Defaults.Address)
            _strParts(ResourceReader.ReadInt32(252976)) = StringTable2.GetString(69588)
            _strParts(ResourceReader.ReadInt32(252980)) = SelfHolder042.Run(RecordStore.Defaults.City)
            _strParts(ResourceReader.ReadInt32(252984)) = StringTable2.GetString(69588)
            _strParts(ResourceReader.ReadInt32(252988)) = SelfHolder042.Run(RecordStore.Defaults.PostalCode)
            _strParts(ResourceReader.ReadInt32(252992)) = StringTable2.GetString(130359)
            _strParts(ResourceReader.ReadInt32(252996)) = _strPhones
            ProtectedSelfHolder040.Invoke(Me.txtCompanyInfo, SharedHolder031.Run(_strParts))
        End If

        ' The contacts are appended to the text that TextConverter reads back from txtCompanyInfo,
        ' so this must run after the block above. Because Or is used, one passing check on Email
        ' or on Website is enough.
        If (If(SlotHolder106.Run(RecordStore.Defaults.Email, "", ResourceReader.ReadInt32(253000) <> 0) = ResourceReader.ReadInt32(253004), 1, 0) = ResourceReader.ReadInt32(253008)) Or (If(SlotHolder106.Run(RecordStore.Defaults.Website, "", ResourceReader.ReadInt32(253012) <> 0) = ResourceReader.ReadInt32(253016), 1, 0) = ResourceReader.ReadInt32(253020)) Then
            ProtectedSelfHolder040.Invoke(Me.txtCompanyInfo, InstanceHolder095.Run(TextConverter.Invoke(Me.txtCompanyInfo), StringTable2.GetString(130359), _strContacts))
        End If
        ' The footer text is written on every pass whichever logo branch ran. The earlier
        ' InstanceHolder126 calls on txtCompanyFooter do not take its place.
        ProtectedSelfHolder040.Invoke(Me.txtCompanyFooter, DayHolder.Run("", RecordStore.Defaults.FooterText))

        With ReportContext.ActiveDocument.InvoiceDetail
            ProtectedSelfHolder040.Invoke(Me.txtCustomerName, SelfHolder042.Run(Holder045.Invoke(.txtCustomerName)))
            LateBoundTextSetter.Invoke(Me.txtCustomerNameSmall, SelfHolder042.Run(Holder045.Invoke(.txtCustomerName)))
            ProtectedSelfHolder040.Invoke(Me.txtNotesData, SelfHolder042.Run(Holder045.Invoke(.txtNotes)))
            ' The tax number is copied only if the SlotHolder078 check on its PloverHolder value
            ' passes. Otherwise it is written as an empty string explicitly, so no earlier value
            ' carries over.
            If SlotHolder078.Run(PloverHolder.Invoke(.txtTaxNumber), ResourceReader.ReadInt32(253024), ResourceReader.ReadInt32(253028) <> 0) Then
                ProtectedSelfHolder040.Invoke(Me.txtTaxNumberData, SelfHolder042.Run(Holder045.Invoke(.txtTaxNumber)))
            Else
                ProtectedSelfHolder040.Invoke(Me.txtTaxNumberData, "")
            End If
            ProtectedSelfHolder040.Invoke(Me.txtAddress, DayHolder.Run("", SelfHolder042.Run(Holder045.Invoke(.txtAddress))))
            ProtectedSelfHolder040.Invoke(Me.txtCity, DayHolder.Run("", SelfHolder042.Run(Holder045.Invoke(.txtCity))))
            ProtectedSelfHolder040.Invoke(Me.txtPhoneData, DayHolder.Run("", Holder045.Invoke(.txtPhone)))
            ' Unlike the tax number, txtAddressInfo has no Else. When the address check fails, it
            ' keeps whatever it held before.
            If SlotHolder078.Run(PloverHolder.Invoke(.txtAddress), ResourceReader.ReadInt32(253032), ResourceReader.ReadInt32(253036) <> 0) Then ProtectedSelfHolder040.Invoke(Me.txtAddressInfo, Holder045.Invoke(.txtCompanyInfo))
            ProtectedSelfHolder040.Invoke(Me.txtProfessionData, DayHolder.Run("", Holder045.Invoke(.txtProfession)))
            ProtectedSelfHolder040.Invoke(Me.txtTaxOfficeData, DayHolder.Run("", Holder045.Invoke(.txtTaxOffice)))
            ' The date goes through DateTextConverter, SelfHolder042 and ValueToDateConverter
            ' before InstanceHolder093 applies a stored argument. The time is passed straight to
            ' InstanceHolder093 with its own stored argument.
            ProtectedSelfHolder040.Invoke(Me.txtIssueDate, DayHolder.Run("", InstanceHolder093.Run(ValueToDateConverter.Invoke(SelfHolder042.Run(DateTextConverter.Invoke(InstanceHolder115.Invoke(.dtpIssueDate)))), ResourceReader.ReadInt32(253040))))
            ProtectedSelfHolder040.Invoke(Me.txtIssueTime, DayHolder.Run("", InstanceHolder093.Run(InstanceHolder115.Invoke(.dtpIssueTime), ResourceReader.ReadInt32(253044))))
            ProtectedSelfHolder040.Invoke(Me.txtTotalAmount, DayHolder.Run("", Holder045.Invoke(.txtTotalAmount)))
            ' Each checkbox writes one of two stored flags. For date and time, the same choice is
            ' written to both the value field and its label, so each pair always gets matching
            ' settings from one branch.
            If BoolConverter.Invoke(.chkShowCustomer) Then
                Holder009.Invoke(Me.txtCustomerNameSmall, ResourceReader.ReadInt32(253048) <> 0)
            Else
                Holder009.Invoke(Me.txtCustomerNameSmall, ResourceReader.ReadInt32(253052) <> 0)
            End If
            If BoolConverter.Invoke(.chkShowDate) Then
                Holder009.Invoke(Me.txtIssueDate, ResourceReader.ReadInt32(253056) <> 0)
                Holder009.Invoke(Me.lblIssueDate, ResourceReader.ReadInt32(253060) <> 0)
            Else
                Holder009.Invoke(Me.txtIssueDate, ResourceReader.ReadInt32(253064) <> 0)
                Holder009.Invoke(Me.lblIssueDate, ResourceReader.ReadInt32(253068) <> 0)
            End If
            If BoolConverter.Invoke(.chkShowTime) Then
                Holder009.Invoke(Me.txtIssueTime, ResourceReader.ReadInt32(253072) <> 0)
                Holder009.Invoke(Me.lblIssueTime, ResourceReader.ReadInt32(253076) <> 0)
            Else
                Holder009.Invoke(Me.txtIssueTime, ResourceReader.ReadInt32(253080) <> 0)
                Holder009.Invoke(Me.lblIssueTime, ResourceReader.ReadInt32(253084) <> 0)
            End If
        End With
    End Sub

End Class
