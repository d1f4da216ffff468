' Fills the receipt header's controls each time ActiveReports formats the header section. It reads
' the open invoice form through ReportContext.ActiveDocument.Invoice and company details from
' RecordStore.Product. The single handler works top to bottom: it sets the employee and amount
' captions by receipt type, picks a reference, chooses the logo source, and builds the company
' name, a phone line and a fax/email line. It then assembles the address from those pieces and
' copies invoice values into the detail text boxes. The phone and fax strings are locals built
' before the address, and the fax line is appended only after txtAddress has been written, because
' the append reads the address text back.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptA4
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Events"

    ''' <summary>
    ''' Runs on HeaderSection.Format, so it fires whenever ActiveReports lays out the header, and
    ''' every value is re-read from the live invoice form at that moment; controls a branch skips
    ''' keep whatever they held before.
    ''' </summary>
    Private Sub FillDetailFields(sender As Object, e As EventArgs) Handles HeaderSection.Format
        ' Both strings start as String.Empty and stay empty when none of their three cases match,
        ' so the address and fax steps still receive a string.
        Dim phoneLine, faxLine As String
        ' parts is reused for the company name and for each address variant; every use creates a
        ' fresh array through StringArrayFactory before filling it, and SharedHolder031 then
        ' receives the whole array.
        Dim parts As String()
        Dim invoice As frmInvoiceDetail

        ' The receipt type is read through ReceiptHolder once per test and compared in turn with
        ' four ResourceReader integers; the first equal one wins. Only when none match does
        ' chkShowEmployee decide, and if that is also false, txtEmpName and txtAmountL are left
        ' untouched.
        If ReceiptHolder.Invoke(ReportContext.ActiveDocument.Invoice.cboReceiptType) = ResourceReader.ReadInt32(181972) Then
            TextSetter.Invoke(Me.txtEmpName, StringTable2.GetString(61895))
            TextSetter.Invoke(Me.txtAmountL, StringTable2.GetString(324327))
        ElseIf ReceiptHolder.Invoke(ReportContext.ActiveDocument.Invoice.cboReceiptType) = ResourceReader.ReadInt32(181976) Then
            TextSetter.Invoke(Me.txtEmpName, StringTable2.GetString(61924))
            TextSetter.Invoke(Me.txtAmountL, StringTable2.GetString(324342))
        ElseIf ReceiptHolder.Invoke(ReportContext.ActiveDocument.Invoice.cboReceiptType) = ResourceReader.ReadInt32(181980) Then
            TextSetter.Invoke(Me.txtEmpName, StringTable2.GetString(61947))
            ' This third receipt type is the only one that also changes fonts: both captions get a
            ' FontFactory font with the same face string but size and style values read from
            ' separate ResourceReader entries.
            Holder0452.Invoke(Me.txtEmpName, FontFactory.Apply(StringTable2.GetString(295511), ResourceReader.ReadSingle(181984), CType(ResourceReader.ReadInt32(181988), FontStyle)))
            TextSetter.Invoke(Me.txtAmountL, StringTable2.GetString(324365))
            Holder0452.Invoke(Me.txtAmountL, FontFactory.Apply(StringTable2.GetString(295511), ResourceReader.ReadSingle(181992), CType(ResourceReader.ReadInt32(181996), FontStyle)))
        ElseIf ReceiptHolder.Invoke(ReportContext.ActiveDocument.Invoice.cboReceiptType) = ResourceReader.ReadInt32(182000) Then
            TextSetter.Invoke(Me.txtEmpName, StringTable2.GetString(62108))
            TextSetter.Invoke(Me.txtAmountL, StringTable2.GetString(324404))
        ElseIf BoolConverter.Invoke(ReportContext.ActiveDocument.Invoice.chkShowEmployee) Then
            ' In the employee case the amount caption is blanked and the employee caption takes
            ' the employee name from the form, passed through SelfHolder042.
            TextSetter.Invoke(Me.txtAmountL, "")
            TextSetter.Invoke(Me.txtEmpName, SelfHolder042.Apply(Holder045.Invoke(ReportContext.ActiveDocument.Invoice.txtEmployeeName)))
        End If

        ' lblCheckNumber is passed to Holder009 only when the type-number text, checked by
        ' SlotHolder106 against "", gives the expected ResourceReader value; otherwise it keeps
        ' its earlier state.
        If SlotHolder106.Apply(Holder045.Invoke(ReportContext.ActiveDocument.Invoice.txtTypeNumber), "", ResourceReader.ReadInt32(182004) <> 0) = ResourceReader.ReadInt32(182008) Then
            Holder009.Invoke(Me.lblCheckNumber, ResourceReader.ReadInt32(182012) <> 0)
        End If

        ' The reference depends on the _resourceKey field. Each Boolean is turned into a number
        ' with If(cond, 1, 0), so True becomes 1 and False 0, and that number is compared with a
        ' ResourceReader value. VB's And evaluates both sides, so the reference is trimmed and
        ' tested even when the key test fails. If neither branch matches, txtReference keeps its
        ' earlier text.
        If (_resourceKey = ResourceReader.ReadInt32(182016)) And (If(SlotHolder106.Apply(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.Invoice.txtFirstReference)), "", ResourceReader.ReadInt32(182020) <> 0) = ResourceReader.ReadInt32(182024), 1, 0) = ResourceReader.ReadInt32(182028)) Then
            ' The untrimmed reference is copied; SpaceTrimmer is applied only inside the test.
            TextSetter.Invoke(Me.txtReference, Holder045.Invoke(ReportContext.ActiveDocument.Invoice.txtFirstReference))
        ElseIf (If(_resourceKey = ResourceReader.ReadInt32(182032), 1, 0) = ResourceReader.ReadInt32(182036)) And (If(SlotHolder106.Apply(SpaceTrimmer.Invoke(Holder045.Invoke(ReportContext.ActiveDocument.Invoice.txtSecondReference)), "", ResourceReader.ReadInt32(182040) <> 0) = ResourceReader.ReadInt32(182044), 1, 0) = ResourceReader.ReadInt32(182048)) Then
            TextSetter.Invoke(Me.txtReference, Holder045.Invoke(ReportContext.ActiveDocument.Invoice.txtSecondReference))
        End If

        ' The logo path is built by DayHolder from DatabaseModule.MessageText and the product's
        ' LogoFile, and SlotHolder115 tests it. The same path expression is rebuilt for the image
        ' call rather than stored.
        If SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, RecordStore.Product.LogoFile)) Then
            If BoolConverter.Invoke(ReportContext.ActiveDocument.Invoice.chkShowLogo) Then
                ' Only this path, with the product logo accepted and chkShowLogo set, calls
                ' PictureZoomSetter and leaves the four company text controls unchanged. Every
                ' other path calls RouteHolder and then adjusts those four controls.
                InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(182052) <> 0)
                PictureZoomSetter.Invoke(Me.picLogo)
            Else
                ' The fallback order is an image at the path formed from MessageText and a fixed
                ' StringTable2 name, then LogoImageHolder.LogoImage if SlotHolder115 rejects that
                ' path.
                If SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691))) Then
                    InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(182056) <> 0)
                    RouteHolder.Invoke(Me.picLogo)
                Else
                    InstanceHolder113.Invoke(Me.picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(182060) <> 0)
                    RouteHolder.Invoke(Me.picLogo)
                End If
                ' Each company text control gets InstanceHolder126 with InstanceHolder108 of its
                ' own ResourceReader single. This runs after either picture choice, so both
                ' fallback images share the same text adjustment.
                InstanceHolder126.Invoke(Me.txtCompanyName, InstanceHolder108.Apply(ResourceReader.ReadSingle(182064)))
                InstanceHolder126.Invoke(Me.txtAddress, InstanceHolder108.Apply(ResourceReader.ReadSingle(182068)))
                InstanceHolder126.Invoke(Me.txtCompanyTitle, InstanceHolder108.Apply(ResourceReader.ReadSingle(182072)))
                InstanceHolder126.Invoke(Me.txtCompanyNote, InstanceHolder108.Apply(ResourceReader.ReadSingle(182076)))
            End If
        Else
            ' The same fallback sequence is used when the product logo path itself fails the test,
            ' whatever chkShowLogo holds. The four single values below are different
            ' ResourceReader entries from the ones above, so the two fallback routes can differ.
            If SlotHolder115.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691))) Then
                InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Apply(DayHolder.Apply(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(182080) <> 0)
                RouteHolder.Invoke(Me.picLogo)
            Else
                InstanceHolder113.Invoke(Me.picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(182084) <> 0)
                RouteHolder.Invoke(Me.picLogo)
            End If
            InstanceHolder126.Invoke(Me.txtCompanyName, InstanceHolder108.Apply(ResourceReader.ReadSingle(182088)))
            InstanceHolder126.Invoke(Me.txtAddress, InstanceHolder108.Apply(ResourceReader.ReadSingle(182092)))
            InstanceHolder126.Invoke(Me.txtCompanyTitle, InstanceHolder108.Apply(ResourceReader.ReadSingle(182096)))
            InstanceHolder126.Invoke(Me.txtCompanyNote, InstanceHolder108.Apply(ResourceReader.ReadSingle(182100)))
        End If

        ' When the English company name passes the check, the name is joined from five slots: an
        ' empty lead, the company name, a separator string, the English name and a closing string.
        ' Otherwise only the company name is written, through DayHolder.
        If If(SlotHolder106.Apply(RecordStore.Product.CompanyNameEnglish, "", ResourceReader.ReadInt32(182104) <> 0) = ResourceReader.ReadInt32(182108), 1, 0) = ResourceReader.ReadInt32(182112) Then
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(182116))
            parts(ResourceReader.ReadInt32(182120)) = ""
            parts(ResourceReader.ReadInt32(182124)) = SelfHolder042.Apply(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(182128)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(182132)) = RecordStore.Product.CompanyNameEnglish
            parts(ResourceReader.ReadInt32(182136)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(Me.txtCompanyName, SharedHolder031.Apply(parts))
        Else
            ProtectedSelfHolder040.Invoke(Me.txtCompanyName, DayHolder.Apply("", SelfHolder042.Apply(RecordStore.Product.CompanyName)))
        End If

        phoneLine = String.Empty
        ' The Arabic layout and the other layout differ only in the caption strings placed before
        ' the phone and mobile numbers. The three cases are both numbers, phone alone and mobile
        ' alone, each decided by SlotHolder106 results compared with ResourceReader values.
        If If(RecordStore.Product.ArabicLayout, 1, 0) = ResourceReader.ReadInt32(182140) Then
            If (If(SlotHolder106.Apply(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(182144) <> 0) = ResourceReader.ReadInt32(182148), 1, 0) = ResourceReader.ReadInt32(182152)) And (If(SlotHolder106.Apply(RecordStore.Product.Mobile, "", ResourceReader.ReadInt32(182156) <> 0) = ResourceReader.ReadInt32(182160), 1, 0) = ResourceReader.ReadInt32(182164)) Then
                ' SharedHolder138 takes four pieces (caption, phone, caption, mobile), while the
                ' single-number cases use the two-argument DayHolder.
                phoneLine = SharedHolder138.Apply(StringTable2.GetString(295710), RecordStore.Product.Phone, StringTable2.GetString(295725), RecordStore.Product.Mobile)
            ElseIf (If(SlotHolder106.Apply(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(182168) <> 0) = ResourceReader.ReadInt32(182172), 1, 0) = ResourceReader.ReadInt32(182176)) And (SlotHolder106.Apply(RecordStore.Product.Mobile, "", ResourceReader.ReadInt32(182180) <> 0) = ResourceReader.ReadInt32(182184)) Then
                phoneLine = DayHolder.Apply(StringTable2.GetString(295710), RecordStore.Product.Phone)
            ElseIf (SlotHolder106.Apply(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(182188) <> 0) = ResourceReader.ReadInt32(182192)) And (If(SlotHolder106.Apply(RecordStore.Product.Mobile, "", ResourceReader.ReadInt32(182196) <> 0) = ResourceReader.ReadInt32(182200), 1, 0) = ResourceReader.ReadInt32(182204)) Then
                phoneLine = DayHolder.Apply(StringTable2.GetString(295746), RecordStore.Product.Mobile)
            End If
        Else
            If (If(SlotHolder106.Apply(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(182208) <> 0) = ResourceReader.ReadInt32(182212), 1, 0) = ResourceReader.ReadInt32(182216)) And (If(SlotHolder106.Apply(RecordStore.Product.Mobile, "", ResourceReader.ReadInt32(182220) <> 0) = ResourceReader.ReadInt32(182224), 1, 0) = ResourceReader.ReadInt32(182228)) Then
                phoneLine = SharedHolder138.Apply(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Mobile)
            ElseIf (If(SlotHolder106.Apply(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(182232) <> 0) = ResourceReader.ReadInt32(182236), 1, 0) = ResourceReader.ReadInt32(182240)) And (SlotHolder106.Apply(RecordStore.Product.Mobile, "", ResourceReader.ReadInt32(182244) <> 0) = ResourceReader.ReadInt32(182248)) Then
                phoneLine = DayHolder.Apply(StringTable2.GetString(295765), RecordStore.Product.Phone)
            ElseIf (SlotHolder106.Apply(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(182252) <> 0) = ResourceReader.ReadInt32(182256)) And (If(SlotHolder106.Apply(RecordStore.Product.Mobile, "", ResourceReader.ReadInt32(182260) <> 0) = ResourceReader.ReadInt32(182264), 1, 0) = ResourceReader.ReadInt32(182268)) Then
                phoneLine = DayHolder.Apply(StringTable2.GetString(295797), RecordStore.Product.Mobile)
            End If
        End If

        ' The fax line follows the same three-case pattern, but the fax piece has no caption (""
        ' as its first part), and a separator string comes only before the email.
        faxLine = String.Empty
        If (If(SlotHolder106.Apply(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(182272) <> 0) = ResourceReader.ReadInt32(182276), 1, 0) = ResourceReader.ReadInt32(182280)) And (If(SlotHolder106.Apply(RecordStore.Product.Email, "", ResourceReader.ReadInt32(182284) <> 0) = ResourceReader.ReadInt32(182288), 1, 0) = ResourceReader.ReadInt32(182292)) Then
            faxLine = SharedHolder138.Apply("", RecordStore.Product.Fax, StringTable2.GetString(130359), RecordStore.Product.Email)
        ElseIf (If(SlotHolder106.Apply(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(182296) <> 0) = ResourceReader.ReadInt32(182300), 1, 0) = ResourceReader.ReadInt32(182304)) And (SlotHolder106.Apply(RecordStore.Product.Email, "", ResourceReader.ReadInt32(182308) <> 0) = ResourceReader.ReadInt32(182312)) Then
            faxLine = DayHolder.Apply("", RecordStore.Product.Fax)
        ElseIf (SlotHolder106.Apply(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(182316) <> 0) = ResourceReader.ReadInt32(182320)) And (If(SlotHolder106.Apply(RecordStore.Product.Email, "", ResourceReader.ReadInt32(182324) <> 0) = ResourceReader.ReadInt32(182328), 1, 0) = ResourceReader.ReadInt32(182332)) Then
            faxLine = DayHolder.Apply("", RecordStore.Product.Email)
        End If

        ' In the Arabic layout, a further test of City against a StringTable2 string selects
        ' between two variants that differ in their separator strings and in whether Street goes
        ' through SelfHolder042. The non-Arabic variant also passes Street unchanged.
        If If(RecordStore.Product.ArabicLayout, 1, 0) = ResourceReader.ReadInt32(182336) Then
            If SlotHolder106.Apply(SelfHolder042.Apply(RecordStore.Product.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(182340) <> 0) = ResourceReader.ReadInt32(182344) Then
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(182348))
                parts(ResourceReader.ReadInt32(182352)) = ""
                parts(ResourceReader.ReadInt32(182356)) = RecordStore.Product.Street
                parts(ResourceReader.ReadInt32(182360)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(182364)) = SelfHolder042.Apply(RecordStore.Product.Area)
                parts(ResourceReader.ReadInt32(182368)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(182372)) = SelfHolder042.Apply(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(182376)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(182380)) = SelfHolder042.Apply(RecordStore.Product.Country)
                parts(ResourceReader.ReadInt32(182384)) = StringTable2.GetString(130359)
                ' phoneLine, built above, lands in the last slot in all three address variants,
                ' after the same separator string.
                parts(ResourceReader.ReadInt32(182388)) = phoneLine
                ProtectedSelfHolder040.Invoke(Me.txtAddress, SharedHolder031.Apply(parts))
            Else
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(182392))
                parts(ResourceReader.ReadInt32(182396)) = ""
                parts(ResourceReader.ReadInt32(182400)) = SelfHolder042.Apply(RecordStore.Product.Street)
                parts(ResourceReader.ReadInt32(182404)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(182408)) = SelfHolder042.Apply(RecordStore.Product.Area)
                parts(ResourceReader.ReadInt32(182412)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(182416)) = SelfHolder042.Apply(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(182420)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(182424)) = SelfHolder042.Apply(RecordStore.Product.Country)
                parts(ResourceReader.ReadInt32(182428)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(182432)) = phoneLine
                ProtectedSelfHolder040.Invoke(Me.txtAddress, SharedHolder031.Apply(parts))
            End If
        Else
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(182436))
            parts(ResourceReader.ReadInt32(182440)) = ""
            parts(ResourceReader.ReadInt32(182444)) = RecordStore.Product.Street
            parts(ResourceReader.ReadInt32(182448)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(182452)) = SelfHolder042.Apply(RecordStore.Product.Area)
            parts(ResourceReader.ReadInt32(182456)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(182460)) = SelfHolder042.Apply(RecordStore.Product.City)
            parts(ResourceReader.ReadInt32(182464)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(182468)) = SelfHolder042.Apply(RecordStore.Product.Country)
            parts(ResourceReader.ReadInt32(182472)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(182476)) = phoneLine
            ProtectedSelfHolder040.Invoke(Me.txtAddress, SharedHolder031.Apply(parts))
        End If

        ' Because this uses Or, the fax/email line is appended when either test matches.
        ' InstanceHolder095 reads txtAddress back through TextConverter, which is why this step
        ' must follow the address assignment above.
        If (If(SlotHolder106.Apply(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(182480) <> 0) = ResourceReader.ReadInt32(182484), 1, 0) = ResourceReader.ReadInt32(182488)) Or (If(SlotHolder106.Apply(RecordStore.Product.Email, "", ResourceReader.ReadInt32(182492) <> 0) = ResourceReader.ReadInt32(182496), 1, 0) = ResourceReader.ReadInt32(182500)) Then
            ProtectedSelfHolder040.Invoke(Me.txtAddress, InstanceHolder095.Apply(TextConverter.Invoke(Me.txtAddress), StringTable2.GetString(130359), faxLine))
        End If
        ProtectedSelfHolder040.Invoke(Me.txtCompanyNote, DayHolder.Apply("", RecordStore.Product.CompanyNote))

        ' From here on the form is held in the local invoice, so the remaining reads go through
        ' one reference instead of repeating ReportContext.ActiveDocument.Invoice.
        invoice = ReportContext.ActiveDocument.Invoice
        ' The remark text feeds two controls, the plain text box and the rich text box; only
        ' rtbDescription is passed to Holder009 under chkShowDescription below.
        ProtectedSelfHolder040.Invoke(Me.txtDescription, SelfHolder042.Apply(Holder045.Invoke(invoice._remarkTextBox)))
        LateBoundTextSetter.Invoke(Me.rtbDescription, SelfHolder042.Apply(Holder045.Invoke(invoice._remarkTextBox)))
        ProtectedSelfHolder040.Invoke(Me.txtCheckNumber, SelfHolder042.Apply(Holder045.Invoke(invoice.txtTypeNumber)))
        ' The amount is copied only when SlotHolder078 accepts the PloverHolder value of
        ' txtPaidAmount against a ResourceReader value. Otherwise txtAmount is explicitly set to
        ' "", so text from an earlier formatting pass does not remain.
        If SlotHolder078.Apply(PloverHolder.Invoke(invoice.txtPaidAmount), ResourceReader.ReadInt32(182504), ResourceReader.ReadInt32(182508) <> 0) Then
            ProtectedSelfHolder040.Invoke(Me.txtAmount, SelfHolder042.Apply(Holder045.Invoke(invoice.txtPaidAmount)))
        Else
            ProtectedSelfHolder040.Invoke(Me.txtAmount, "")
        End If
        ProtectedSelfHolder040.Invoke(Me.txtName, DayHolder.Apply("", SelfHolder042.Apply(Holder045.Invoke(invoice.txtName))))
        ProtectedSelfHolder040.Invoke(Me.txtClient, DayHolder.Apply("", SelfHolder042.Apply(Holder045.Invoke(invoice.txtClient))))
        ProtectedSelfHolder040.Invoke(Me.txtTaxNumber, DayHolder.Apply("", Holder045.Invoke(invoice.txtTaxNo)))
        ' The customer address is copied only when the same SlotHolder078 test passes on txtName.
        ' With no match, txtAddressValue keeps its previous text, unlike txtAmount above, which is
        ' cleared.
        If SlotHolder078.Apply(PloverHolder.Invoke(invoice.txtName), ResourceReader.ReadInt32(182512), ResourceReader.ReadInt32(182516) <> 0) Then
            ProtectedSelfHolder040.Invoke(Me.txtAddressValue, Holder045.Invoke(invoice.txtAddress))
        End If
        ProtectedSelfHolder040.Invoke(Me.txtAccountNumber, DayHolder.Apply("", Holder045.Invoke(invoice.txtAccountNo)))
        ProtectedSelfHolder040.Invoke(Me.txtBankName, DayHolder.Apply("", Holder045.Invoke(invoice._bankComboBox)))
        ' The due date takes a longer route: the picker value goes through InstanceHolder115,
        ' DateTextConverter, SelfHolder042 and ValueToDateConverter before InstanceHolder093
        ' formats it with a DateFormat read from ResourceReader. The invoice date skips the text
        ' round-trip and is formatted directly.
        ProtectedSelfHolder040.Invoke(Me.txtDueDate, DayHolder.Apply("", InstanceHolder093.Apply(ValueToDateConverter.Invoke(SelfHolder042.Apply(DateTextConverter.Invoke(InstanceHolder115.Invoke(invoice.dtpDueDate)))), CType(ResourceReader.ReadInt32(182520), DateFormat))))
        ProtectedSelfHolder040.Invoke(Me.txtInvDate, DayHolder.Apply("", InstanceHolder093.Apply(InstanceHolder115.Invoke(invoice.dtpInvoiceDate), CType(ResourceReader.ReadInt32(182524), DateFormat))))
        ProtectedSelfHolder040.Invoke(Me.txtPhone, DayHolder.Apply("", Holder045.Invoke(invoice.txtPhone)))

        ' Each checkbox chooses between two ResourceReader values for the same pair of controls,
        ' so a date label and its value are always switched together in one branch.
        If BoolConverter.Invoke(invoice.chkShowDueDate) Then
            Holder009.Invoke(Me.txtDueDate, ResourceReader.ReadInt32(182528) <> 0)
            Holder009.Invoke(Me.lblDueDate, ResourceReader.ReadInt32(182532) <> 0)
        Else
            Holder009.Invoke(Me.txtDueDate, ResourceReader.ReadInt32(182536) <> 0)
            Holder009.Invoke(Me.lblDueDate, ResourceReader.ReadInt32(182540) <> 0)
        End If
        If BoolConverter.Invoke(invoice.chkShowDescription) Then
            Holder009.Invoke(Me.rtbDescription, ResourceReader.ReadInt32(182544) <> 0)
        Else
            Holder009.Invoke(Me.rtbDescription, ResourceReader.ReadInt32(182548) <> 0)
        End If
        If BoolConverter.Invoke(invoice.chkShowDate) Then
            Holder009.Invoke(Me.txtInvDate, ResourceReader.ReadInt32(182552) <> 0)
            Holder009.Invoke(Me.lblInvDate, ResourceReader.ReadInt32(182556) <> 0)
        Else
            Holder009.Invoke(Me.txtInvDate, ResourceReader.ReadInt32(182560) <> 0)
            Holder009.Invoke(Me.lblInvDate, ResourceReader.ReadInt32(182564) <> 0)
        End If

        invoice = InvoiceDetailFormHolder.Form
    End Sub

#End Region

End Class
