' Fills the page header of a quotation report whenever ActiveReports formats that section. A
' single handler works in a fixed order. It picks the logo and its settings, builds the company
' title, and composes phone/fax and email/web text from Support.RecordStore.Defaults. It then
' assembles the company address block and copies client, reference, date and notes values from the
' quotation form of Support.ReportContext.ActiveDocument. The phone/fax text must exist before the
' address block is built, and txtAddress must be filled before the email/web text is added to it.
' Checkboxes on the same form then set flags on the date and signature controls.
Imports DevExpress.XtraPrinting
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arQuotationA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on the page header's Format event, so it can run more than once per report. The
    ''' controls it writes keep their last value between runs unless the handler sets them again.
    ''' </summary>
    Private Sub FillQuotationFields(ByVal sender As Object, ByVal e As EventArgs) Handles ReportPageHeader.Format
        Dim phoneFaxText, emailWebText As String
        Dim parts As String()
        Dim frm As frmQuotationDetail
        ' outerCheck first holds the SlotHolder115 result for the path DayHolder builds from
        ' DatabaseModule.MessageText and the default logo file name. It is overwritten later by
        ' the phone/fax and city tests, so this meaning lasts only through the logo block.
        Dim outerCheck As Boolean = Support.SlotHolder115.Invoke(Support.DayHolder.Invoke(Support.DatabaseModule.MessageText, Support.RecordStore.Defaults.LogoFileName))
        Dim check As Boolean

        ' Three logo sources are tried. The default logo file is used when outerCheck holds and
        ' chkShowLogo is checked. Otherwise the file built with StringTable2 entry 295691 is
        ' tried, and LogoImageHolder.LogoImage is the last resort. For example, with outerCheck
        ' true and chkShowLogo unchecked, the 295691 file is tried; if SlotHolder115 rejects it,
        ' LogoImage is used, and the four text controls then get their resource values.
        If outerCheck Then
            ' chkShowLogo is read from the active document's quotation form, the same form that
            ' frm holds further down.
            check = Support.BoolConverter.Apply(Support.ReportContext.ActiveDocument.QuotationForm.chkShowLogo)
            If check Then
                ' This branch calls PictureZoomSetter instead of RouteHolder. It leaves
                ' txtCompanyTitle, txtAddress, lblCompanyLine and txtCompanyTaxNo untouched by
                ' InstanceHolder126.
                Support.InstanceHolder113.Apply(picLogo, Support.SelfHolder013.Invoke(Support.DayHolder.Invoke(Support.DatabaseModule.MessageText, Support.RecordStore.Defaults.LogoFileName)))
                ' The Boolean passed to Holder009 comes from ResourceReader. Every logo branch
                ' reads its own entry, so each source can carry a different setting.
                Support.Holder009.Apply(picLogo, Support.ResourceReader.ReadInt32(168540) <> 0)
                Support.PictureZoomSetter.Invoke(picLogo)
            Else
                ' The fallback path is built like the default logo path, with StringTable2 entry
                ' 295691 in place of the default file name. It is built again for loading rather
                ' than kept from this test.
                check = Support.SlotHolder115.Invoke(Support.DayHolder.Invoke(Support.DatabaseModule.MessageText, Support.StringTable2.GetString(295691)))
                If check Then
                    Support.InstanceHolder113.Apply(picLogo, Support.SelfHolder013.Invoke(Support.DayHolder.Invoke(Support.DatabaseModule.MessageText, Support.StringTable2.GetString(295691))))
                    Support.Holder009.Apply(picLogo, Support.ResourceReader.ReadInt32(168544) <> 0)
                    Support.RouteHolder.Apply(picLogo)
                Else
                    Support.InstanceHolder113.Apply(picLogo, Support.LogoImageHolder.LogoImage)
                    Support.Holder009.Apply(picLogo, Support.ResourceReader.ReadInt32(168548) <> 0)
                    Support.RouteHolder.Apply(picLogo)
                End If
                ' After a fallback logo, four header controls receive InstanceHolder126 with a
                ' value that InstanceHolder108 makes from a Single read from ResourceReader. The
                ' outer Else repeats this with different entries, so the two paths can be tuned
                ' separately.
                Support.InstanceHolder126.Apply(txtCompanyTitle, Support.InstanceHolder108.Invoke(Support.ResourceReader.ReadSingle(168552)))
                Support.InstanceHolder126.Apply(txtAddress, Support.InstanceHolder108.Invoke(Support.ResourceReader.ReadSingle(168556)))
                Support.InstanceHolder126.Apply(lblCompanyLine, Support.InstanceHolder108.Invoke(Support.ResourceReader.ReadSingle(168560)))
                Support.InstanceHolder126.Apply(txtCompanyTaxNo, Support.InstanceHolder108.Invoke(Support.ResourceReader.ReadSingle(168564)))
            End If
        Else
            ' When outerCheck fails, chkShowLogo is not read and the same fallback order applies:
            ' the 295691 file first, then LogoImage.
            check = Support.SlotHolder115.Invoke(Support.DayHolder.Invoke(Support.DatabaseModule.MessageText, Support.StringTable2.GetString(295691)))
            If check Then
                Support.InstanceHolder113.Apply(picLogo, Support.SelfHolder013.Invoke(Support.DayHolder.Invoke(Support.DatabaseModule.MessageText, Support.StringTable2.GetString(295691))))
                Support.Holder009.Apply(picLogo, Support.ResourceReader.ReadInt32(168568) <> 0)
                Support.RouteHolder.Apply(picLogo)
            Else
                Support.InstanceHolder113.Apply(picLogo, Support.LogoImageHolder.LogoImage)
                Support.Holder009.Apply(picLogo, Support.ResourceReader.ReadInt32(168572) <> 0)
                Support.RouteHolder.Apply(picLogo)
            End If
            Support.InstanceHolder126.Apply(txtCompanyTitle, Support.InstanceHolder108.Invoke(Support.ResourceReader.ReadSingle(168576)))
            Support.InstanceHolder126.Apply(txtAddress, Support.InstanceHolder108.Invoke(Support.ResourceReader.ReadSingle(168580)))
            Support.InstanceHolder126.Apply(lblCompanyLine, Support.InstanceHolder108.Invoke(Support.ResourceReader.ReadSingle(168584)))
            Support.InstanceHolder126.Apply(txtCompanyTaxNo, Support.InstanceHolder108.Invoke(Support.ResourceReader.ReadSingle(168588)))
        End If

        ' The SlotHolder106 result for CompanyName is compared with one ResourceReader integer,
        ' turned into 1 or 0, and compared with a second integer. Both stored integers therefore
        ' decide which title form is used.
        check = (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.CompanyName, "", Support.ResourceReader.ReadInt32(168592) <> 0) = Support.ResourceReader.ReadInt32(168596), 1, 0) = Support.ResourceReader.ReadInt32(168600))
        If check Then
            ' The long title form fills five slots of a string array whose size and slot indexes
            ' come from ResourceReader. The slots hold an empty string, the short name, a
            ' StringTable2 entry, the full company name and another StringTable2 entry.
            ' SharedHolder031 then turns the array into the title text.
            parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(168604))
            parts(Support.ResourceReader.ReadInt32(168608)) = ""
            parts(Support.ResourceReader.ReadInt32(168612)) = Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.CompanyShortName)
            parts(Support.ResourceReader.ReadInt32(168616)) = Support.StringTable2.GetString(344)
            parts(Support.ResourceReader.ReadInt32(168620)) = Support.RecordStore.Defaults.CompanyName
            parts(Support.ResourceReader.ReadInt32(168624)) = Support.StringTable2.GetString(24774)
            Support.ProtectedSelfHolder040.Apply(txtCompanyTitle, Support.SharedHolder031.Invoke(parts))
        Else
            ' Otherwise the title is DayHolder applied to the short company name after
            ' SelfHolder042.
            Support.ProtectedSelfHolder040.Apply(txtCompanyTitle, Support.DayHolder.Invoke("", Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.CompanyShortName)))
        End If

        ' phoneFaxText stays empty when none of the tests below holds. It is used as a slot of
        ' every address array, so this block has to run before the address is built.
        phoneFaxText = String.Empty
        ' ShowFullAddress chooses between two label sets for the phone/fax text. This branch uses
        ' entries 295710, 295725 and 295746, and the Else branch uses 295765, 295780 and 295797;
        ' the tests are otherwise the same.
        check = (If(Support.RecordStore.Defaults.ShowFullAddress, 1, 0) = Support.ResourceReader.ReadInt32(168628))
        If check Then
            ' Phone and Fax are each tested through SlotHolder106 against ResourceReader values.
            ' VB's And evaluates both sides, so both calls run even when the first fails. When
            ' both hold, SharedHolder138 receives label, phone, label, fax.
            outerCheck = (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Phone, "", Support.ResourceReader.ReadInt32(168632) <> 0) = Support.ResourceReader.ReadInt32(168636), 1, 0) = Support.ResourceReader.ReadInt32(168640)) And (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Fax, "", Support.ResourceReader.ReadInt32(168644) <> 0) = Support.ResourceReader.ReadInt32(168648), 1, 0) = Support.ResourceReader.ReadInt32(168652))
            If outerCheck Then
                phoneFaxText = Support.SharedHolder138.Invoke(Support.StringTable2.GetString(295710), Support.RecordStore.Defaults.Phone, Support.StringTable2.GetString(295725), Support.RecordStore.Defaults.Fax)
            Else
                ' The second and third tests use the If(...,1,0) form for one field and a direct
                ' comparison for the other. The first that holds wins: the phone branch formats
                ' Phone alone with DayHolder, and the next one formats Fax alone.
                check = (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Phone, "", Support.ResourceReader.ReadInt32(168656) <> 0) = Support.ResourceReader.ReadInt32(168660), 1, 0) = Support.ResourceReader.ReadInt32(168664)) And (Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Fax, "", Support.ResourceReader.ReadInt32(168668) <> 0) = Support.ResourceReader.ReadInt32(168672))
                If check Then
                    phoneFaxText = Support.DayHolder.Invoke(Support.StringTable2.GetString(295710), Support.RecordStore.Defaults.Phone)
                Else
                    check = (Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Phone, "", Support.ResourceReader.ReadInt32(168676) <> 0) = Support.ResourceReader.ReadInt32(168680)) And (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Fax, "", Support.ResourceReader.ReadInt32(168684) <> 0) = Support.ResourceReader.ReadInt32(168688), 1, 0) = Support.ResourceReader.ReadInt32(168692))
                    If check Then
                        phoneFaxText = Support.DayHolder.Invoke(Support.StringTable2.GetString(295746), Support.RecordStore.Defaults.Fax)
                    End If
                End If
            End If
        Else
            ' This is the same three-way choice with the other label entries. If no test holds,
            ' phoneFaxText remains empty.
            check = (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Phone, "", Support.ResourceReader.ReadInt32(168696) <> 0) = Support.ResourceReader.ReadInt32(168700), 1, 0) = Support.ResourceReader.ReadInt32(168704)) And (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Fax, "", Support.ResourceReader.ReadInt32(168708) <> 0) = Support.ResourceReader.ReadInt32(168712), 1, 0) = Support.ResourceReader.ReadInt32(168716))
            If check Then
                phoneFaxText = Support.SharedHolder138.Invoke(Support.StringTable2.GetString(295765), Support.RecordStore.Defaults.Phone, Support.StringTable2.GetString(295780), Support.RecordStore.Defaults.Fax)
            Else
                check = (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Phone, "", Support.ResourceReader.ReadInt32(168720) <> 0) = Support.ResourceReader.ReadInt32(168724), 1, 0) = Support.ResourceReader.ReadInt32(168728)) And (Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Fax, "", Support.ResourceReader.ReadInt32(168732) <> 0) = Support.ResourceReader.ReadInt32(168736))
                If check Then
                    phoneFaxText = Support.DayHolder.Invoke(Support.StringTable2.GetString(295765), Support.RecordStore.Defaults.Phone)
                Else
                    check = (Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Phone, "", Support.ResourceReader.ReadInt32(168740) <> 0) = Support.ResourceReader.ReadInt32(168744)) And (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Fax, "", Support.ResourceReader.ReadInt32(168748) <> 0) = Support.ResourceReader.ReadInt32(168752), 1, 0) = Support.ResourceReader.ReadInt32(168756))
                    If check Then
                        phoneFaxText = Support.DayHolder.Invoke(Support.StringTable2.GetString(295797), Support.RecordStore.Defaults.Fax)
                    End If
                End If
            End If
        End If

        ' emailWebText follows the same three-way pattern without a ShowFullAddress split. The
        ' options are both values joined by SharedHolder138 around StringTable2 entry 130359,
        ' Email alone, or Website alone. It stays empty when no test holds.
        emailWebText = String.Empty
        check = (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Email, "", Support.ResourceReader.ReadInt32(168760) <> 0) = Support.ResourceReader.ReadInt32(168764), 1, 0) = Support.ResourceReader.ReadInt32(168768)) And (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Website, "", Support.ResourceReader.ReadInt32(168772) <> 0) = Support.ResourceReader.ReadInt32(168776), 1, 0) = Support.ResourceReader.ReadInt32(168780))
        If check Then
            emailWebText = Support.SharedHolder138.Invoke("", Support.RecordStore.Defaults.Email, Support.StringTable2.GetString(130359), Support.RecordStore.Defaults.Website)
        Else
            check = (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Email, "", Support.ResourceReader.ReadInt32(168784) <> 0) = Support.ResourceReader.ReadInt32(168788), 1, 0) = Support.ResourceReader.ReadInt32(168792)) And (Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Website, "", Support.ResourceReader.ReadInt32(168796) <> 0) = Support.ResourceReader.ReadInt32(168800))
            If check Then
                emailWebText = Support.DayHolder.Invoke("", Support.RecordStore.Defaults.Email)
            Else
                check = (Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Email, "", Support.ResourceReader.ReadInt32(168804) <> 0) = Support.ResourceReader.ReadInt32(168808)) And (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Website, "", Support.ResourceReader.ReadInt32(168812) <> 0) = Support.ResourceReader.ReadInt32(168816), 1, 0) = Support.ResourceReader.ReadInt32(168820))
                If check Then
                    emailWebText = Support.DayHolder.Invoke("", Support.RecordStore.Defaults.Website)
                End If
            End If
        End If

        ' When ShowFullAddress matches, a SlotHolder106 test of City against StringTable2 entry
        ' 109006 chooses between two separator layouts; the Else layout is a third. All three
        ' arrays end their assignments with entry 130359 and phoneFaxText.
        check = (If(Support.RecordStore.Defaults.ShowFullAddress, 1, 0) = Support.ResourceReader.ReadInt32(168824))
        If check Then
            outerCheck = (Support.SlotHolder106.Invoke(Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.City), Support.StringTable2.GetString(109006), Support.ResourceReader.ReadInt32(168828) <> 0) = Support.ResourceReader.ReadInt32(168832))
            If outerCheck Then
                ' Array sizes and slot indexes come from ResourceReader, so adding a field means
                ' changing those entries together with the assignments. Address1 goes in unchanged
                ' here, while the next layout passes it through SelfHolder042.
                parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(168836))
                parts(Support.ResourceReader.ReadInt32(168840)) = ""
                parts(Support.ResourceReader.ReadInt32(168844)) = Support.RecordStore.Defaults.Address1
                parts(Support.ResourceReader.ReadInt32(168848)) = Support.StringTable2.GetString(69591)
                parts(Support.ResourceReader.ReadInt32(168852)) = Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.Address2)
                parts(Support.ResourceReader.ReadInt32(168856)) = Support.StringTable2.GetString(69588)
                parts(Support.ResourceReader.ReadInt32(168860)) = Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.City)
                parts(Support.ResourceReader.ReadInt32(168864)) = Support.StringTable2.GetString(69588)
                parts(Support.ResourceReader.ReadInt32(168868)) = Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.Country)
                parts(Support.ResourceReader.ReadInt32(168872)) = Support.StringTable2.GetString(130359)
                parts(Support.ResourceReader.ReadInt32(168876)) = phoneFaxText
                Support.ProtectedSelfHolder040.Apply(txtAddress, Support.SharedHolder031.Invoke(parts))
            Else
                ' This layout places entries 69574 and 69581 after Address1 and Address2, where
                ' the previous layout uses 69591 and 69588.
                parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(168880))
                parts(Support.ResourceReader.ReadInt32(168884)) = ""
                parts(Support.ResourceReader.ReadInt32(168888)) = Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.Address1)
                parts(Support.ResourceReader.ReadInt32(168892)) = Support.StringTable2.GetString(69574)
                parts(Support.ResourceReader.ReadInt32(168896)) = Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.Address2)
                parts(Support.ResourceReader.ReadInt32(168900)) = Support.StringTable2.GetString(69581)
                parts(Support.ResourceReader.ReadInt32(168904)) = Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.City)
                parts(Support.ResourceReader.ReadInt32(168908)) = Support.StringTable2.GetString(69588)
                parts(Support.ResourceReader.ReadInt32(168912)) = Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.Country)
                parts(Support.ResourceReader.ReadInt32(168916)) = Support.StringTable2.GetString(130359)
                parts(Support.ResourceReader.ReadInt32(168920)) = phoneFaxText
                Support.ProtectedSelfHolder040.Apply(txtAddress, Support.SharedHolder031.Invoke(parts))
            End If
        Else
            ' Without a ShowFullAddress match, entry 69588 separates Address1, Address2, City and
            ' Country.
            parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(168924))
            parts(Support.ResourceReader.ReadInt32(168928)) = ""
            parts(Support.ResourceReader.ReadInt32(168932)) = Support.RecordStore.Defaults.Address1
            parts(Support.ResourceReader.ReadInt32(168936)) = Support.StringTable2.GetString(69588)
            parts(Support.ResourceReader.ReadInt32(168940)) = Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.Address2)
            parts(Support.ResourceReader.ReadInt32(168944)) = Support.StringTable2.GetString(69588)
            parts(Support.ResourceReader.ReadInt32(168948)) = Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.City)
            parts(Support.ResourceReader.ReadInt32(168952)) = Support.StringTable2.GetString(69588)
            parts(Support.ResourceReader.ReadInt32(168956)) = Support.SelfHolder042.Invoke(Support.RecordStore.Defaults.Country)
            parts(Support.ResourceReader.ReadInt32(168960)) = Support.StringTable2.GetString(130359)
            parts(Support.ResourceReader.ReadInt32(168964)) = phoneFaxText
            Support.ProtectedSelfHolder040.Apply(txtAddress, Support.SharedHolder031.Invoke(parts))
        End If

        ' With Or, the email/web text is added when either Email or Website passes its test. The
        ' current txtAddress text is read back through TextConverter and combined by
        ' InstanceHolder095 with entry 130359 and emailWebText. This step must therefore follow
        ' the txtAddress assignment above.
        check = (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Email, "", Support.ResourceReader.ReadInt32(168968) <> 0) = Support.ResourceReader.ReadInt32(168972), 1, 0) = Support.ResourceReader.ReadInt32(168976)) Or (If(Support.SlotHolder106.Invoke(Support.RecordStore.Defaults.Website, "", Support.ResourceReader.ReadInt32(168980) <> 0) = Support.ResourceReader.ReadInt32(168984), 1, 0) = Support.ResourceReader.ReadInt32(168988))
        If check Then
            Support.ProtectedSelfHolder040.Apply(txtAddress, Support.InstanceHolder095.Invoke(Support.TextConverter.Apply(txtAddress), Support.StringTable2.GetString(130359), emailWebText))
        End If
        ' The tax number is set from the defaults whichever logo path ran. The earlier
        ' InstanceHolder126 call on this control went through a different holder.
        Support.ProtectedSelfHolder040.Apply(txtCompanyTaxNo, Support.DayHolder.Invoke("", Support.RecordStore.Defaults.TaxRegistrationNo))

        ' frm is the quotation form of the active document. The client and quotation fields below
        ' are read from its controls through Holder045.
        frm = Support.ReportContext.ActiveDocument.QuotationForm
        Support.ProtectedSelfHolder040.Apply(txtClientName, Support.DayHolder.Invoke("", Support.SelfHolder042.Invoke(Support.Holder045.Apply(frm.txtClientName))))
        Support.ProtectedSelfHolder040.Apply(txtClientAddress, Support.DayHolder.Invoke("", Support.SelfHolder042.Invoke(Support.Holder045.Apply(frm.txtClientAddress))))
        Support.ProtectedSelfHolder040.Apply(txtClientPhone, Support.SelfHolder042.Invoke(Support.Holder045.Apply(frm.txtClientPhone)))
        ' Attention text is copied when SlotHolder078 accepts the PloverHolder value of
        ' cboAttention against ResourceReader values. Otherwise the field is set to an empty
        ' string so it does not keep text from an earlier Format run.
        check = Support.SlotHolder078.Invoke(Support.PloverHolder.Apply(frm.cboAttention), Support.ResourceReader.ReadInt32(168992), Support.ResourceReader.ReadInt32(168996) <> 0)
        If check Then
            Support.ProtectedSelfHolder040.Apply(txtAttention, Support.SelfHolder042.Invoke(Support.Holder045.Apply(frm.cboAttention)))
        Else
            Support.ProtectedSelfHolder040.Apply(txtAttention, "")
        End If
        Support.ProtectedSelfHolder040.Apply(txtPaymentTerms, Support.DayHolder.Invoke("", Support.SelfHolder042.Invoke(Support.Holder045.Apply(frm.txtPaymentTerms))))
        Support.ProtectedSelfHolder040.Apply(txtReference, Support.DayHolder.Invoke("", Support.SelfHolder042.Invoke(Support.Holder045.Apply(frm.txtReference))))
        Support.ProtectedSelfHolder040.Apply(txtQuotationNo, Support.DayHolder.Invoke("", Support.Holder045.Apply(frm.txtQuoteNo)))
        ' txtAddressLine has no Else branch, so when this test fails the control keeps whatever
        ' text it already had.
        check = Support.SlotHolder078.Invoke(Support.PloverHolder.Apply(frm.txtAddress), Support.ResourceReader.ReadInt32(169000), Support.ResourceReader.ReadInt32(169004) <> 0)
        If check Then
            Support.ProtectedSelfHolder040.Apply(txtAddressLine, Support.Holder045.Apply(frm.txtAddress))
        End If
        Support.ProtectedSelfHolder040.Apply(txtProject, Support.DayHolder.Invoke("", Support.Holder045.Apply(frm.txtProjectName)))
        Support.ProtectedSelfHolder040.Apply(txtDelivery, Support.DayHolder.Invoke("", Support.Holder045.Apply(frm.txtDeliveryTerms)))
        ' The quotation and delivery dates pass from the picker through DateTextConverter,
        ' SelfHolder042 and ValueToDateConverter. InstanceHolder093 then formats them with a
        ' DateFormat read from ResourceReader. The valid-until date goes to InstanceHolder093
        ' straight from InstanceHolder115.
        Support.ProtectedSelfHolder040.Apply(txtQuotationDate, Support.DayHolder.Invoke("", Support.InstanceHolder093.Invoke(Support.ValueToDateConverter.Invoke(Support.SelfHolder042.Invoke(Support.DateTextConverter.Invoke(Support.InstanceHolder115.Apply(frm.dtpQuotationDate)))), CType(Support.ResourceReader.ReadInt32(169008), DateFormat))))
        Support.ProtectedSelfHolder040.Apply(txtValidUntil, Support.DayHolder.Invoke("", Support.InstanceHolder093.Invoke(Support.InstanceHolder115.Apply(frm.dtpValidUntil), CType(Support.ResourceReader.ReadInt32(169012), DateFormat))))
        Support.ProtectedSelfHolder040.Apply(txtDeliveryDate, Support.DayHolder.Invoke("", Support.InstanceHolder093.Invoke(Support.ValueToDateConverter.Invoke(Support.SelfHolder042.Invoke(Support.DateTextConverter.Invoke(Support.InstanceHolder115.Apply(frm.dtpDeliveryDate)))), CType(Support.ResourceReader.ReadInt32(169016), DateFormat))))
        Support.ProtectedSelfHolder040.Apply(txtNotes, Support.DayHolder.Invoke("", Support.Holder045.Apply(frm.txtNotes)))

        ' Four checkboxes on frm each pick one of two ResourceReader Booleans, passed to Holder009
        ' for the delivery date, quotation date, valid-until and signature controls. What each
        ' value means is held in those entries.
        check = Support.BoolConverter.Apply(frm.chkShowDeliveryDate)
        If check Then
            Support.Holder009.Apply(txtDeliveryDate, Support.ResourceReader.ReadInt32(169020) <> 0)
        Else
            Support.Holder009.Apply(txtDeliveryDate, Support.ResourceReader.ReadInt32(169024) <> 0)
        End If
        check = Support.BoolConverter.Apply(frm.chkShowQuotationDate)
        If check Then
            Support.Holder009.Apply(txtQuotationDate, Support.ResourceReader.ReadInt32(169028) <> 0)
        Else
            Support.Holder009.Apply(txtQuotationDate, Support.ResourceReader.ReadInt32(169032) <> 0)
        End If
        check = Support.BoolConverter.Apply(frm.chkShowValidUntil)
        If check Then
            Support.Holder009.Apply(txtValidUntil, Support.ResourceReader.ReadInt32(169036) <> 0)
        Else
            Support.Holder009.Apply(txtValidUntil, Support.ResourceReader.ReadInt32(169040) <> 0)
        End If
        check = Support.BoolConverter.Apply(frm.chkShowSignature)
        If check Then
            Support.Holder009.Apply(lblSignature, Support.ResourceReader.ReadInt32(169044) <> 0)
        Else
            Support.Holder009.Apply(lblSignature, Support.ResourceReader.ReadInt32(169048) <> 0)
        End If
        frm = Support.QuotationDetailFormHolder.QuotationDetailForm
    End Sub

End Class
