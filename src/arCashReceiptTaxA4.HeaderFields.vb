' Fills the receipt's page header each time ActiveReports formats that section: captions, logo,
' company block, document number, date and cleared customer fields. Company data comes from
' RecordStore.Product and document data from ReportContext.ActiveDocument.Current. Every caption,
' flag, array size and array index is read from StringTable2 or ResourceReader rather than written
' inline. The order of steps matters. phoneText and contactText are built before the address block
' that uses them, txtAddress is written before it is read back to append contact details, and
' DocumentNumber is set before barDocumentNumber copies its text.
Imports Support

Partial Public Class arCashReceiptTaxA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Handles PageHeader1.Format, so all the text below is rewritten whenever the header is laid
    ''' out; txtAddress is the only control read back within this call.
    ''' </summary>
    Private Sub OnPageHeaderFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format

        TextSetter.Invoke(lblHeader, StringTable2.GetString(295577))
        TextSetter.Invoke(lblSubHeader, "")
        TextSetter.Invoke(lblDocumentType, StringTable2.GetString(295313))
        ' The header font is built from a string-table font name, a Single size and an Int32 cast
        ' to FontStyle, all read from resources, and is handed with lblHeader to Holder0452.
        Holder0452.Invoke(lblHeader, FontFactory.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(153860), CType(ResourceReader.ReadInt32(153864), FontStyle)))
        ' Like the other Holder009 calls here, the Boolean comes from a resource integer: any
        ' nonzero value gives True and zero gives False.
        Holder009.Invoke(lineHeader, ResourceReader.ReadInt32(153868) <> 0)
        TextSetter.Invoke(lblReceiptType, StringTable2.GetString(295646))

        ' phoneText and contactText are filled by the phone and e-mail sections and must be ready
        ' before the address section uses them; parts is given a fresh array in each text-building
        ' branch.
        Dim phoneText, contactText As String
        Dim parts As String()
        ' flag first holds the logo test keyed by Product.Mode. It is reused for the phone/fax and
        ' city tests further down, so its first meaning does not survive past the logo block.
        Dim flag As Boolean = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.Mode))
        Dim cond As Boolean

        ' Logo
        If flag Then
            ' The document's ShowLogo setting is consulted only when the Mode-keyed test holds.
            ' With ShowLogo true, the image is looked up by Mode and the four InstanceHolder126
            ' calls on the company text boxes are skipped.
            cond = BoolConverter.Invoke(ReportContext.ActiveDocument.Settings.ShowLogo)
            If cond Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.Mode)))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(153872) <> 0)
                PictureZoomSetter.Invoke(picLogo)
            Else
                ' This is the same test as in the outer If, but with the string from
                ' StringTable2 in place of RecordStore.Product.Mode.
                cond = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691)))
                If cond Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(153876) <> 0)
                    RouteHolder.Invoke(picLogo)
                Else
                    ' If neither key passes its test, the shared LogoImageHolder.LogoImage is used
                    ' instead.
                    InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(153880) <> 0)
                    RouteHolder.Invoke(picLogo)
                End If
                ' Each of txtCompany, txtAddress, txtContact and txtRegistry is passed a value
                ' that InstanceHolder108 builds from a resource Single. The outer else branch
                ' repeats these calls with its own resource offsets, so editing one branch leaves
                ' the other unchanged.
                InstanceHolder126.Invoke(txtCompany, InstanceHolder108.Execute(ResourceReader.ReadSingle(153884)))
                InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Execute(ResourceReader.ReadSingle(153888)))
                InstanceHolder126.Invoke(txtContact, InstanceHolder108.Execute(ResourceReader.ReadSingle(153892)))
                InstanceHolder126.Invoke(txtRegistry, InstanceHolder108.Execute(ResourceReader.ReadSingle(153896)))
            End If
        Else
            ' Without the Mode-keyed match, ShowLogo is never read, and the choice is only between
            ' the string-table key and the default logo image.
            cond = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691)))
            If cond Then
                InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(153900) <> 0)
                RouteHolder.Invoke(picLogo)
            Else
                InstanceHolder113.Invoke(picLogo, LogoImageHolder.LogoImage)
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(153904) <> 0)
                RouteHolder.Invoke(picLogo)
            End If
            InstanceHolder126.Invoke(txtCompany, InstanceHolder108.Execute(ResourceReader.ReadSingle(153908)))
            InstanceHolder126.Invoke(txtAddress, InstanceHolder108.Execute(ResourceReader.ReadSingle(153912)))
            InstanceHolder126.Invoke(txtContact, InstanceHolder108.Execute(ResourceReader.ReadSingle(153916)))
            InstanceHolder126.Invoke(txtRegistry, InstanceHolder108.Execute(ResourceReader.ReadSingle(153920)))
        End If

        ' Company name and tax number
        cond = If(SlotHolder106.Execute(RecordStore.Product.TaxNumber, "", ResourceReader.ReadInt32(153924) <> 0) = ResourceReader.ReadInt32(153928), 1, 0) = ResourceReader.ReadInt32(153932)
        If cond Then
            Dim box As DataDynamics.ActiveReports.TextBox = txtCompany
            ' The array length and every slot index come from resources. The five pieces assigned
            ' below are an empty lead, the company name, a string-table text, the tax number and
            ' another string-table text. They go whole to SharedHolder031, whose result becomes
            ' txtCompany's text.
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(153936))
            parts(ResourceReader.ReadInt32(153940)) = ""
            parts(ResourceReader.ReadInt32(153944)) = SelfHolder042.Execute(RecordStore.Product.CompanyName)
            parts(ResourceReader.ReadInt32(153948)) = StringTable2.GetString(344)
            parts(ResourceReader.ReadInt32(153952)) = RecordStore.Product.TaxNumber
            parts(ResourceReader.ReadInt32(153956)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(box, SharedHolder031.Execute(parts))
        Else
            ' Otherwise the company name alone is used, passed through SelfHolder042 and combined
            ' with an empty string by DayHolder.
            ProtectedSelfHolder040.Invoke(txtCompany, DayHolder.Execute("", SelfHolder042.Execute(RecordStore.Product.CompanyName)))
        End If

        ' Phone and fax
        phoneText = String.Empty
        ' ShowDetails chooses between two caption sets for the phone and fax line. This branch
        ' uses StringTable2 entries 295710, 295725 and 295746, and the else branch uses 295765,
        ' 295780 and 295797; the tests themselves have the same shape in both.
        cond = If(RecordStore.Product.ShowDetails, 1, 0) = ResourceReader.ReadInt32(153960)
        If cond Then
            ' VB's And does not short-circuit, so both the Phone and Fax comparisons always run.
            ' The first test that holds picks a combined phone-and-fax text, a phone text or a fax
            ' text. If none holds, phoneText stays String.Empty.
            flag = If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(153964) <> 0) = ResourceReader.ReadInt32(153968), 1, 0) = ResourceReader.ReadInt32(153972) And If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(153976) <> 0) = ResourceReader.ReadInt32(153980), 1, 0) = ResourceReader.ReadInt32(153984)
            If flag Then
                phoneText = SharedHolder138.Execute(StringTable2.GetString(295710), RecordStore.Product.Phone, StringTable2.GetString(295725), RecordStore.Product.Fax)
            Else
                ' On the Fax side, SlotHolder106's result is compared directly with a resource
                ' integer, while the Phone side uses the 1-or-0 mapping.
                cond = If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(153988) <> 0) = ResourceReader.ReadInt32(153992), 1, 0) = ResourceReader.ReadInt32(153996) And SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(154000) <> 0) = ResourceReader.ReadInt32(154004)
                If cond Then
                    phoneText = DayHolder.Execute(StringTable2.GetString(295710), RecordStore.Product.Phone)
                Else
                    cond = SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(154008) <> 0) = ResourceReader.ReadInt32(154012) And If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(154016) <> 0) = ResourceReader.ReadInt32(154020), 1, 0) = ResourceReader.ReadInt32(154024)
                    If cond Then phoneText = DayHolder.Execute(StringTable2.GetString(295746), RecordStore.Product.Fax)
                End If
            End If
        Else
            cond = If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(154028) <> 0) = ResourceReader.ReadInt32(154032), 1, 0) = ResourceReader.ReadInt32(154036) And If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(154040) <> 0) = ResourceReader.ReadInt32(154044), 1, 0) = ResourceReader.ReadInt32(154048)
            If cond Then
                phoneText = SharedHolder138.Execute(StringTable2.GetString(295765), RecordStore.Product.Phone, StringTable2.GetString(295780), RecordStore.Product.Fax)
            Else
                cond = If(SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(154052) <> 0) = ResourceReader.ReadInt32(154056), 1, 0) = ResourceReader.ReadInt32(154060) And SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(154064) <> 0) = ResourceReader.ReadInt32(154068)
                If cond Then
                    phoneText = DayHolder.Execute(StringTable2.GetString(295765), RecordStore.Product.Phone)
                Else
                    cond = SlotHolder106.Execute(RecordStore.Product.Phone, "", ResourceReader.ReadInt32(154072) <> 0) = ResourceReader.ReadInt32(154076) And If(SlotHolder106.Execute(RecordStore.Product.Fax, "", ResourceReader.ReadInt32(154080) <> 0) = ResourceReader.ReadInt32(154084), 1, 0) = ResourceReader.ReadInt32(154088)
                    If cond Then phoneText = DayHolder.Execute(StringTable2.GetString(295797), RecordStore.Product.Fax)
                End If
            End If
        End If

        ' E-mail and web site
        contactText = String.Empty
        ' Email and Website follow the same three-step pattern as the phone and fax line. It
        ' yields a combined text with StringTable2 entry 130359 between the two values, an Email
        ' text or a Website text. contactText stays String.Empty when no test holds.
        cond = If(SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(154092) <> 0) = ResourceReader.ReadInt32(154096), 1, 0) = ResourceReader.ReadInt32(154100) And If(SlotHolder106.Execute(RecordStore.Product.Website, "", ResourceReader.ReadInt32(154104) <> 0) = ResourceReader.ReadInt32(154108), 1, 0) = ResourceReader.ReadInt32(154112)
        If cond Then
            contactText = SharedHolder138.Execute("", RecordStore.Product.Email, StringTable2.GetString(130359), RecordStore.Product.Website)
        Else
            cond = If(SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(154116) <> 0) = ResourceReader.ReadInt32(154120), 1, 0) = ResourceReader.ReadInt32(154124) And SlotHolder106.Execute(RecordStore.Product.Website, "", ResourceReader.ReadInt32(154128) <> 0) = ResourceReader.ReadInt32(154132)
            If cond Then
                contactText = DayHolder.Execute("", RecordStore.Product.Email)
            Else
                cond = SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(154136) <> 0) = ResourceReader.ReadInt32(154140) And If(SlotHolder106.Execute(RecordStore.Product.Website, "", ResourceReader.ReadInt32(154144) <> 0) = ResourceReader.ReadInt32(154148), 1, 0) = ResourceReader.ReadInt32(154152)
                If cond Then contactText = DayHolder.Execute("", RecordStore.Product.Website)
            End If
        End If

        ' Address
        cond = If(RecordStore.Product.ShowDetails, 1, 0) = ResourceReader.ReadInt32(154156)
        If cond Then
            ' City, after SelfHolder042, is compared with StringTable2 entry 109006 instead of
            ' with an empty string as the other fields are.
            flag = SlotHolder106.Execute(SelfHolder042.Execute(RecordStore.Product.City), StringTable2.GetString(109006), ResourceReader.ReadInt32(154160) <> 0) = ResourceReader.ReadInt32(154164)
            If flag Then
                Dim box As DataDynamics.ActiveReports.TextBox = txtAddress
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(154168))
                parts(ResourceReader.ReadInt32(154172)) = ""
                ' In this layout Street goes in unchanged, while PostalCode, City and Region pass
                ' through SelfHolder042; the separators are entries 69591 and 69588.
                parts(ResourceReader.ReadInt32(154176)) = RecordStore.Product.Street
                parts(ResourceReader.ReadInt32(154180)) = StringTable2.GetString(69591)
                parts(ResourceReader.ReadInt32(154184)) = SelfHolder042.Execute(RecordStore.Product.PostalCode)
                parts(ResourceReader.ReadInt32(154188)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(154192)) = SelfHolder042.Execute(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(154196)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(154200)) = SelfHolder042.Execute(RecordStore.Product.Region)
                parts(ResourceReader.ReadInt32(154204)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(154208)) = phoneText
                ProtectedSelfHolder040.Invoke(box, SharedHolder031.Execute(parts))
            Else
                Dim box As DataDynamics.ActiveReports.TextBox = txtAddress
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(154212))
                parts(ResourceReader.ReadInt32(154216)) = ""
                ' This layout also passes Street through SelfHolder042, and its separators are
                ' entries 69574, 69581 and 69588.
                parts(ResourceReader.ReadInt32(154220)) = SelfHolder042.Execute(RecordStore.Product.Street)
                parts(ResourceReader.ReadInt32(154224)) = StringTable2.GetString(69574)
                parts(ResourceReader.ReadInt32(154228)) = SelfHolder042.Execute(RecordStore.Product.PostalCode)
                parts(ResourceReader.ReadInt32(154232)) = StringTable2.GetString(69581)
                parts(ResourceReader.ReadInt32(154236)) = SelfHolder042.Execute(RecordStore.Product.City)
                parts(ResourceReader.ReadInt32(154240)) = StringTable2.GetString(69588)
                parts(ResourceReader.ReadInt32(154244)) = SelfHolder042.Execute(RecordStore.Product.Region)
                parts(ResourceReader.ReadInt32(154248)) = StringTable2.GetString(130359)
                parts(ResourceReader.ReadInt32(154252)) = phoneText
                ProtectedSelfHolder040.Invoke(box, SharedHolder031.Execute(parts))
            End If
        Else
            Dim box As DataDynamics.ActiveReports.TextBox = txtAddress
            parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(154256))
            parts(ResourceReader.ReadInt32(154260)) = ""
            parts(ResourceReader.ReadInt32(154264)) = RecordStore.Product.Street
            parts(ResourceReader.ReadInt32(154268)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(154272)) = SelfHolder042.Execute(RecordStore.Product.PostalCode)
            parts(ResourceReader.ReadInt32(154276)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(154280)) = SelfHolder042.Execute(RecordStore.Product.City)
            parts(ResourceReader.ReadInt32(154284)) = StringTable2.GetString(69588)
            parts(ResourceReader.ReadInt32(154288)) = SelfHolder042.Execute(RecordStore.Product.Region)
            parts(ResourceReader.ReadInt32(154292)) = StringTable2.GetString(130359)
            parts(ResourceReader.ReadInt32(154296)) = phoneText
            ProtectedSelfHolder040.Invoke(box, SharedHolder031.Execute(parts))
        End If

        ' Or does not short-circuit either, so both contact tests run. When either holds,
        ' TextConverter reads back the address text written above, and InstanceHolder095 combines
        ' it with entry 130359 and contactText, so this step must come after the address section.
        cond = If(SlotHolder106.Execute(RecordStore.Product.Email, "", ResourceReader.ReadInt32(154300) <> 0) = ResourceReader.ReadInt32(154304), 1, 0) = ResourceReader.ReadInt32(154308) Or If(SlotHolder106.Execute(RecordStore.Product.Website, "", ResourceReader.ReadInt32(154312) <> 0) = ResourceReader.ReadInt32(154316), 1, 0) = ResourceReader.ReadInt32(154320)
        If cond Then ProtectedSelfHolder040.Invoke(txtAddress, InstanceHolder095.Execute(TextConverter.Invoke(txtAddress), StringTable2.GetString(130359), contactText))
        ' The registry note is combined with an empty string by DayHolder and replaces whatever
        ' txtRegistry held.
        ProtectedSelfHolder040.Invoke(txtRegistry, DayHolder.Execute("", RecordStore.Product.RegistryNote))

        ' Document number and date
        ProtectedSelfHolder040.Invoke(DocumentNumber, SelfHolder042.Execute(Holder045.Invoke(ReportContext.ActiveDocument.Current.DocumentNumber)))
        LateBoundTextSetter.Invoke(barDocumentNumber, TextConverter.Invoke(DocumentNumber))
        Holder009.Invoke(lineTop, ResourceReader.ReadInt32(154324) <> 0)
        Holder009.Invoke(shpHeader, ResourceReader.ReadInt32(154328) <> 0)
        ProtectedSelfHolder040.Invoke(txtCustomerCaption, StringTable2.GetString(295812))
        ' The customer name, address, city and tax-id fields and the customer info label are set
        ' to empty strings here. Only the customer and date captions receive StringTable2 text.
        ProtectedSelfHolder040.Invoke(txtCustomer, "")
        TextSetter.Invoke(lblCustomerInfo, "")
        ProtectedSelfHolder040.Invoke(txtDateCaption, StringTable2.GetString(295821))
        ProtectedSelfHolder040.Invoke(txtCustomerAddress, "")
        ProtectedSelfHolder040.Invoke(txtCustomerCity, "")
        ProtectedSelfHolder040.Invoke(txtCustomerTaxId, "")
        ' The date is taken from the current document's DocumentDate through InstanceHolder115.
        ' InstanceHolder093 then formats it with a DateFormat cast from a resource integer, and
        ' DayHolder combines the result with an empty string.
        ProtectedSelfHolder040.Invoke(txtDate, DayHolder.Execute("", InstanceHolder093.Execute(InstanceHolder115.Invoke(ReportContext.ActiveDocument.Current.DocumentDate), CType(ResourceReader.ReadInt32(154332), DateFormat))))
        ' The remarks text is emptied, while the visibility-style flags for remarks, the bottom
        ' line and the barcode below come from resource integers.
        ProtectedSelfHolder040.Invoke(txtRemarks, "")
        Holder009.Invoke(barDocumentNumber, ResourceReader.ReadInt32(154336) <> 0)
        Holder009.Invoke(txtRemarks, ResourceReader.ReadInt32(154340) <> 0)
        Holder009.Invoke(lineBottom, ResourceReader.ReadInt32(154344) <> 0)
        Holder009.Invoke(lblRemarks, ResourceReader.ReadInt32(154348) <> 0)
        Holder009.Invoke(shpHeader, ResourceReader.ReadInt32(154352) <> 0)

    End Sub
End Class
