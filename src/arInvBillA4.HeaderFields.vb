' Fills the invoice report's page header each time PageHeader1 formats, reading from the active
' document's frmInvBillDetail parameter form and from RecordStore.Product. The steps run in order:
' title, the font of TextBox1, the logo on Label14, the company name, then the address block, then
' fields and visibility flags taken from the form. The tax/branch text (strStkCode) and the
' phone/fax text (strSertext) are built into local strings first, because the address block and
' the phone/fax append use them. Numbers come from ResourceReader and strings from StringTable2,
' each looked up by a fixed offset; _instanceCount picks the original or copy title.
Imports Support

Partial Public Class arInvBillA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on every Format event of PageHeader1, so all header values are recomputed for each page
    ''' rather than carried over, except controls that a branch below leaves untouched.
    ''' </summary>
    Private Sub OnPageHeaderFormat(sender As Object, e As EventArgs) Handles PageHeader1.Format
        ' Each block that fills strParts first allocates a new array whose size is read from
        ' ResourceReader, so entries from an earlier block never carry into a later join.
        Dim strParts As String()

        ' The instance count is compared with a stored integer: only an exact match selects
        ' txtTitleOriginal, and every other count gets txtTitleCopy.
        If _instanceCount = ResourceReader.ReadInt32(162140) Then
            TextSetter.Invoke(TextBox49, Holder045.Invoke(ReportContext.ActiveDocument.Parmeter.txtTitleOriginal))
        Else
            TextSetter.Invoke(TextBox49, Holder045.Invoke(ReportContext.ActiveDocument.Parmeter.txtTitleCopy))
        End If

        ' Values outside 0 to 3 match no Case, so TextBox1 keeps its previous text and font. All
        ' four cases use the same font family string (295511); only the size and style differ,
        ' read from paired ResourceReader offsets.
        Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.Parmeter.cboFontSize)
            Case 0
                TextSetter.Invoke(TextBox1, StringTable2.GetString(85034))
                Holder0452.Invoke(TextBox1, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(162144), CType(ResourceReader.ReadInt32(162148), FontStyle)))
            Case 1
                TextSetter.Invoke(TextBox1, StringTable2.GetString(85073))
                Holder0452.Invoke(TextBox1, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(162152), CType(ResourceReader.ReadInt32(162156), FontStyle)))
            Case 2
                TextSetter.Invoke(TextBox1, StringTable2.GetString(85090))
                Holder0452.Invoke(TextBox1, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(162160), CType(ResourceReader.ReadInt32(162164), FontStyle)))
            Case 3
                TextSetter.Invoke(TextBox1, StringTable2.GetString(61895))
                Holder0452.Invoke(TextBox1, FontFactory.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(162168), CType(ResourceReader.ReadInt32(162172), FontStyle)))
        End Select

        ' Only the path that sets the logo and calls PictureZoomSetter leaves TextBox17, txtInstAddr1,
        ' TextBox23 and TextBox44 untouched by InstanceHolder126. The unchecked path and the outer
        ' else path both pass those four boxes values from InstanceHolder108, but each reads its
        ' own ResourceReader entries.
        If SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFile)) Then
            ' chkShowLogo is checked only when the LogoFile check above passes; otherwise the
            ' outer Else runs without looking at it.
            If BoolConverter.Invoke(ReportContext.ActiveDocument.Parmeter.chkShowLogo) Then
                ' Label14 takes its image from SelfHolder013 applied to the same combined path
                ' that SlotHolder115 just tested.
                InstanceHolder113.Invoke(Label14, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                Holder009.Invoke(Label14, ResourceReader.ReadInt32(162176) <> 0)
                PictureZoomSetter.Invoke(Label14)
            Else
                ' Both this path and the outer else end with RouteHolder rather than PictureZoomSetter.
                ' When the second SlotHolder115 check fails, both fall back to
                ' LogoImageHolder.LogoImage.
                If SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))) Then
                    InstanceHolder113.Invoke(Label14, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                    Holder009.Invoke(Label14, ResourceReader.ReadInt32(162180) <> 0)
                    RouteHolder.Invoke(Label14)
                Else
                    InstanceHolder113.Invoke(Label14, LogoImageHolder.LogoImage)
                    Holder009.Invoke(Label14, ResourceReader.ReadInt32(162184) <> 0)
                    RouteHolder.Invoke(Label14)
                End If

                InstanceHolder126.Invoke(TextBox17, InstanceHolder108.Call(ResourceReader.ReadSingle(162188)))
                InstanceHolder126.Invoke(txtInstAddr1, InstanceHolder108.Call(ResourceReader.ReadSingle(162192)))
                InstanceHolder126.Invoke(TextBox23, InstanceHolder108.Call(ResourceReader.ReadSingle(162196)))
                InstanceHolder126.Invoke(TextBox44, InstanceHolder108.Call(ResourceReader.ReadSingle(162200)))
            End If
        Else
            If SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))) Then
                InstanceHolder113.Invoke(Label14, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, StringTable2.GetString(295691))))
                Holder009.Invoke(Label14, ResourceReader.ReadInt32(162204) <> 0)
                RouteHolder.Invoke(Label14)
            Else
                InstanceHolder113.Invoke(Label14, LogoImageHolder.LogoImage)
                Holder009.Invoke(Label14, ResourceReader.ReadInt32(162208) <> 0)
                RouteHolder.Invoke(Label14)
            End If
            InstanceHolder126.Invoke(TextBox17, InstanceHolder108.Call(ResourceReader.ReadSingle(162212)))
            InstanceHolder126.Invoke(txtInstAddr1, InstanceHolder108.Call(ResourceReader.ReadSingle(162216)))
            InstanceHolder126.Invoke(TextBox23, InstanceHolder108.Call(ResourceReader.ReadSingle(162220)))
            InstanceHolder126.Invoke(TextBox44, InstanceHolder108.Call(ResourceReader.ReadSingle(162224)))
        End If

        ' If(x, 1, 0) turns the Boolean comparison into 1 or 0 so that it can be compared with a
        ' stored integer: if the SlotHolder106 result equals ReadInt32(162232), the left side is
        ' 1, and the branch runs when 1 equals ReadInt32(162236). The true path joins CompanyName,
        ' a fixed string, CompanyNameAlt and another fixed string; the false path shows
        ' CompanyName alone.
        If If(SlotHolder106.Call(RecordStore.Product.CompanyNameAlt, String.Empty, ResourceReader.ReadInt32(162228) <> 0) = ResourceReader.ReadInt32(162232), 1, 0) = ResourceReader.ReadInt32(162236) Then
            strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(162240))
            strParts(ResourceReader.ReadInt32(162244)) = String.Empty
            strParts(ResourceReader.ReadInt32(162248)) = SelfHolder042.Call(RecordStore.Product.CompanyName)
            strParts(ResourceReader.ReadInt32(162252)) = StringTable2.GetString(344)
            strParts(ResourceReader.ReadInt32(162256)) = RecordStore.Product.CompanyNameAlt
            strParts(ResourceReader.ReadInt32(162260)) = StringTable2.GetString(24774)
            ProtectedSelfHolder040.Invoke(TextBox17, SharedHolder031.Call(strParts))
        Else
            ProtectedSelfHolder040.Invoke(TextBox17, DayHolder.Call(String.Empty, SelfHolder042.Call(RecordStore.Product.CompanyName)))
        End If

        ' strStkCode starts empty and stays empty when none of the three tax/branch tests below
        ' matches, so the address arrays then end with an empty entry.
        Dim strStkCode As String = String.Empty
        ' AltLayout only picks which label strings are used; the three tests on TaxNo and BranchNo
        ' have the same shape in both halves.
        If If(RecordStore.Product.AltLayout, 1, 0) = ResourceReader.ReadInt32(162264) Then
            ' VB's And does not short-circuit, so both SlotHolder106 calls run even when the first
            ' side is already false. The first test wraps both results in If(..., 1, 0); the
            ' second wraps only the TaxNo result and the third only the BranchNo result. Each
            ' compares against its own stored integers.
            If If(SlotHolder106.Call(RecordStore.Product.TaxNo, String.Empty, ResourceReader.ReadInt32(162268) <> 0) = ResourceReader.ReadInt32(162272), 1, 0) = ResourceReader.ReadInt32(162276) And _
               If(SlotHolder106.Call(RecordStore.Product.BranchNo, String.Empty, ResourceReader.ReadInt32(162280) <> 0) = ResourceReader.ReadInt32(162284), 1, 0) = ResourceReader.ReadInt32(162288) Then
                ' When the first test matches, SharedHolder138 receives label, TaxNo, second
                ' label, BranchNo in that order.
                strStkCode = SharedHolder138.Call(StringTable2.GetString(295710), RecordStore.Product.TaxNo, StringTable2.GetString(295725), RecordStore.Product.BranchNo)
            Else
                If If(SlotHolder106.Call(RecordStore.Product.TaxNo, String.Empty, ResourceReader.ReadInt32(162292) <> 0) = ResourceReader.ReadInt32(162296), 1, 0) = ResourceReader.ReadInt32(162300) And _
                   SlotHolder106.Call(RecordStore.Product.BranchNo, String.Empty, ResourceReader.ReadInt32(162304) <> 0) = ResourceReader.ReadInt32(162308) Then
                    ' The TaxNo-only case uses DayHolder with the same first label as the combined
                    ' case.
                    strStkCode = DayHolder.Call(StringTable2.GetString(295710), RecordStore.Product.TaxNo)
                Else
                    If SlotHolder106.Call(RecordStore.Product.TaxNo, String.Empty, ResourceReader.ReadInt32(162312) <> 0) = ResourceReader.ReadInt32(162316) And _
                       If(SlotHolder106.Call(RecordStore.Product.BranchNo, String.Empty, ResourceReader.ReadInt32(162320) <> 0) = ResourceReader.ReadInt32(162324), 1, 0) = ResourceReader.ReadInt32(162328) Then
                        ' The BranchNo-only case has its own label (295746), not the second label
                        ' of the combined case.
                        strStkCode = DayHolder.Call(StringTable2.GetString(295746), RecordStore.Product.BranchNo)
                    End If
                End If
            End If
        Else
            ' Same three-way test as the AltLayout branch, using the label strings 295765, 295780
            ' and 295797 instead.
            If If(SlotHolder106.Call(RecordStore.Product.TaxNo, String.Empty, ResourceReader.ReadInt32(162332) <> 0) = ResourceReader.ReadInt32(162336), 1, 0) = ResourceReader.ReadInt32(162340) And _
               If(SlotHolder106.Call(RecordStore.Product.BranchNo, String.Empty, ResourceReader.ReadInt32(162344) <> 0) = ResourceReader.ReadInt32(162348), 1, 0) = ResourceReader.ReadInt32(162352) Then
                strStkCode = SharedHolder138.Call(StringTable2.GetString(295765), RecordStore.Product.TaxNo, StringTable2.GetString(295780), RecordStore.Product.BranchNo)
            Else
                If If(SlotHolder106.Call(RecordStore.Product.TaxNo, String.Empty, ResourceReader.ReadInt32(162356) <> 0) = ResourceReader.ReadInt32(162360), 1, 0) = ResourceReader.ReadInt32(162364) And _
                   SlotHolder106.Call(RecordStore.Product.BranchNo, String.Empty, ResourceReader.ReadInt32(162368) <> 0) = ResourceReader.ReadInt32(162372) Then
                    strStkCode = DayHolder.Call(StringTable2.GetString(295765), RecordStore.Product.TaxNo)
                Else
                    If SlotHolder106.Call(RecordStore.Product.TaxNo, String.Empty, ResourceReader.ReadInt32(162376) <> 0) = ResourceReader.ReadInt32(162380) And _
                       If(SlotHolder106.Call(RecordStore.Product.BranchNo, String.Empty, ResourceReader.ReadInt32(162384) <> 0) = ResourceReader.ReadInt32(162388), 1, 0) = ResourceReader.ReadInt32(162392) Then
                        strStkCode = DayHolder.Call(StringTable2.GetString(295797), RecordStore.Product.BranchNo)
                    End If
                End If
            End If
        End If

        ' strSertext follows the same three-test pattern for Phone and Fax. It has an empty
        ' prefix, and 130359 separates the two values when both are used; it stays empty if no
        ' test matches.
        Dim strSertext As String = String.Empty
        If If(SlotHolder106.Call(RecordStore.Product.Phone, String.Empty, ResourceReader.ReadInt32(162396) <> 0) = ResourceReader.ReadInt32(162400), 1, 0) = ResourceReader.ReadInt32(162404) And _
           If(SlotHolder106.Call(RecordStore.Product.Fax, String.Empty, ResourceReader.ReadInt32(162408) <> 0) = ResourceReader.ReadInt32(162412), 1, 0) = ResourceReader.ReadInt32(162416) Then
            ' Phone and Fax are joined through SharedHolder138 in that order, with the same
            ' separator string (130359) that the address arrays use.
            strSertext = SharedHolder138.Call(String.Empty, RecordStore.Product.Phone, StringTable2.GetString(130359), RecordStore.Product.Fax)
        Else
            If If(SlotHolder106.Call(RecordStore.Product.Phone, String.Empty, ResourceReader.ReadInt32(162420) <> 0) = ResourceReader.ReadInt32(162424), 1, 0) = ResourceReader.ReadInt32(162428) And _
               SlotHolder106.Call(RecordStore.Product.Fax, String.Empty, ResourceReader.ReadInt32(162432) <> 0) = ResourceReader.ReadInt32(162436) Then
                strSertext = DayHolder.Call(String.Empty, RecordStore.Product.Phone)
            Else
                If SlotHolder106.Call(RecordStore.Product.Phone, String.Empty, ResourceReader.ReadInt32(162440) <> 0) = ResourceReader.ReadInt32(162444) And _
                   If(SlotHolder106.Call(RecordStore.Product.Fax, String.Empty, ResourceReader.ReadInt32(162448) <> 0) = ResourceReader.ReadInt32(162452), 1, 0) = ResourceReader.ReadInt32(162456) Then
                    strSertext = DayHolder.Call(String.Empty, RecordStore.Product.Fax)
                End If
            End If
        End If

        ' Every path writes txtInstAddr1 from a joined array whose last two entries are separator
        ' 130359 and strStkCode, so strStkCode must be complete before this point.
        If If(RecordStore.Product.AltLayout, 1, 0) = ResourceReader.ReadInt32(162460) Then
            ' Address3, after SelfHolder042, is compared with string 109006. The two AltLayout
            ' arrays differ in the separators placed between the address lines and in whether
            ' Address1 goes through SelfHolder042.
            If SlotHolder106.Call(SelfHolder042.Call(RecordStore.Product.Address3), StringTable2.GetString(109006), ResourceReader.ReadInt32(162464) <> 0) = ResourceReader.ReadInt32(162468) Then
                strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(162472))
                strParts(ResourceReader.ReadInt32(162476)) = String.Empty
                strParts(ResourceReader.ReadInt32(162480)) = RecordStore.Product.Address1
                strParts(ResourceReader.ReadInt32(162484)) = StringTable2.GetString(69591)
                strParts(ResourceReader.ReadInt32(162488)) = SelfHolder042.Call(RecordStore.Product.Address2)
                strParts(ResourceReader.ReadInt32(162492)) = StringTable2.GetString(69588)
                strParts(ResourceReader.ReadInt32(162496)) = SelfHolder042.Call(RecordStore.Product.Address3)
                strParts(ResourceReader.ReadInt32(162500)) = StringTable2.GetString(69588)
                strParts(ResourceReader.ReadInt32(162504)) = SelfHolder042.Call(RecordStore.Product.Address4)
                strParts(ResourceReader.ReadInt32(162508)) = StringTable2.GetString(130359)
                strParts(ResourceReader.ReadInt32(162512)) = strStkCode
                ProtectedSelfHolder040.Invoke(txtInstAddr1, SharedHolder031.Call(strParts))
            Else
                strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(162516))
                strParts(ResourceReader.ReadInt32(162520)) = String.Empty
                strParts(ResourceReader.ReadInt32(162524)) = SelfHolder042.Call(RecordStore.Product.Address1)
                strParts(ResourceReader.ReadInt32(162528)) = StringTable2.GetString(69574)
                strParts(ResourceReader.ReadInt32(162532)) = SelfHolder042.Call(RecordStore.Product.Address2)
                strParts(ResourceReader.ReadInt32(162536)) = StringTable2.GetString(69581)
                strParts(ResourceReader.ReadInt32(162540)) = SelfHolder042.Call(RecordStore.Product.Address3)
                strParts(ResourceReader.ReadInt32(162544)) = StringTable2.GetString(69588)
                strParts(ResourceReader.ReadInt32(162548)) = SelfHolder042.Call(RecordStore.Product.Address4)
                strParts(ResourceReader.ReadInt32(162552)) = StringTable2.GetString(130359)
                strParts(ResourceReader.ReadInt32(162556)) = strStkCode
                ProtectedSelfHolder040.Invoke(txtInstAddr1, SharedHolder031.Call(strParts))
            End If
        Else
            ' Outside AltLayout, the same separator string (69588) is placed between all four
            ' address lines, and Address1 is used as it is.
            strParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(162560))
            strParts(ResourceReader.ReadInt32(162564)) = String.Empty
            strParts(ResourceReader.ReadInt32(162568)) = RecordStore.Product.Address1
            strParts(ResourceReader.ReadInt32(162572)) = StringTable2.GetString(69588)
            strParts(ResourceReader.ReadInt32(162576)) = SelfHolder042.Call(RecordStore.Product.Address2)
            strParts(ResourceReader.ReadInt32(162580)) = StringTable2.GetString(69588)
            strParts(ResourceReader.ReadInt32(162584)) = SelfHolder042.Call(RecordStore.Product.Address3)
            strParts(ResourceReader.ReadInt32(162588)) = StringTable2.GetString(69588)
            strParts(ResourceReader.ReadInt32(162592)) = SelfHolder042.Call(RecordStore.Product.Address4)
            strParts(ResourceReader.ReadInt32(162596)) = StringTable2.GetString(130359)
            strParts(ResourceReader.ReadInt32(162600)) = strStkCode
            ProtectedSelfHolder040.Invoke(txtInstAddr1, SharedHolder031.Call(strParts))
        End If

        ' Or here does not short-circuit either, and a passing test on Phone or on Fax is enough.
        ' The append reads the current text of txtInstAddr1 through TextConverter, so it must stay
        ' after the address block or the address would be lost.
        If If(SlotHolder106.Call(RecordStore.Product.Phone, String.Empty, ResourceReader.ReadInt32(162604) <> 0) = ResourceReader.ReadInt32(162608), 1, 0) = ResourceReader.ReadInt32(162612) Or _
           If(SlotHolder106.Call(RecordStore.Product.Fax, String.Empty, ResourceReader.ReadInt32(162616) <> 0) = ResourceReader.ReadInt32(162620), 1, 0) = ResourceReader.ReadInt32(162624) Then
            ProtectedSelfHolder040.Invoke(txtInstAddr1, InstanceHolder095.Call(TextConverter.Invoke(txtInstAddr1), StringTable2.GetString(130359), strSertext))
        End If

        ' TextBox44 gets Email through DayHolder with an empty prefix, whatever the logo branch
        ' earlier did to TextBox44.
        ProtectedSelfHolder040.Invoke(TextBox44, DayHolder.Call(String.Empty, RecordStore.Product.Email))

        ' fre holds the same parameter form used above through
        ' ReportContext.ActiveDocument.Parmeter, and all remaining fields read from it.
        Dim fre As frmInvBillDetail = ReportContext.ActiveDocument.Parmeter
        ProtectedSelfHolder040.Invoke(txtShowNo, SelfHolder042.Call(Holder045.Invoke(fre.txtShowNo)))
        ' Label40 gets the same show number as txtShowNo; its visibility is set further down from
        ' ChkCloseSale.
        LateBoundTextSetter.Invoke(Label40, SelfHolder042.Call(Holder045.Invoke(fre.txtShowNo)))
        ' TextBox26 shows the show date only when SlotHolder078 accepts the date control's value;
        ' otherwise it is cleared, so an earlier page's date cannot remain.
        If SlotHolder078.Call(PloverHolder.Invoke(fre.dtpShowDate), ResourceReader.ReadInt32(162628), ResourceReader.ReadInt32(162632) <> 0) Then
            ProtectedSelfHolder040.Invoke(TextBox26, SelfHolder042.Call(Holder045.Invoke(fre.dtpShowDate)))
        Else
            ProtectedSelfHolder040.Invoke(TextBox26, String.Empty)
        End If
        ProtectedSelfHolder040.Invoke(txtEventName, DayHolder.Call(String.Empty, SelfHolder042.Call(Holder045.Invoke(fre.txtEventName))))
        ProtectedSelfHolder040.Invoke(txtInstName, DayHolder.Call(String.Empty, SelfHolder042.Call(Holder045.Invoke(fre.txtInstName))))
        ProtectedSelfHolder040.Invoke(TextBox15, DayHolder.Call(String.Empty, Holder045.Invoke(fre.txtInstObj)))
        ' There is no Else here, so TextBox27 keeps its earlier text when the check fails, unlike
        ' TextBox26 above.
        If SlotHolder078.Call(PloverHolder.Invoke(fre.txtInstAddr1), ResourceReader.ReadInt32(162636), ResourceReader.ReadInt32(162640) <> 0) Then
            ProtectedSelfHolder040.Invoke(TextBox27, Holder045.Invoke(fre.txtInstAddr1))
        End If
        ProtectedSelfHolder040.Invoke(TextBox46, DayHolder.Call(String.Empty, Holder045.Invoke(fre.txtInstRec)))
        ProtectedSelfHolder040.Invoke(TextBox92, DayHolder.Call(String.Empty, Holder045.Invoke(fre.txtInstRecTel)))

        ' txtShowDayInv and Label37 take their visibility from stored integers in both branches,
        ' and text is set only when the box is checked.
        If BoolConverter.Invoke(fre.ChkDateInvoShow) Then
            ProtectedSelfHolder040.Invoke(txtShowDayInv, DayHolder.Call(String.Empty, InstanceHolder093.Call(InstanceHolder115.Invoke(fre.dtpInvoiceDIsp), _
                CType(ResourceReader.ReadInt32(162644), DateFormat))))
            Holder009.Invoke(txtShowDayInv, ResourceReader.ReadInt32(162648) <> 0)
            Holder009.Invoke(Label37, ResourceReader.ReadInt32(162652) <> 0)
        Else
            Holder009.Invoke(txtShowDayInv, ResourceReader.ReadInt32(162656) <> 0)
            Holder009.Invoke(Label37, ResourceReader.ReadInt32(162660) <> 0)
        End If

        If BoolConverter.Invoke(fre.ChkDateInvoShowMet) Then
            ' This date goes through DateTextConverter, SelfHolder042 and ValueToDateConverter
            ' before formatting, whereas the date at 204 formats the InstanceHolder115 result
            ' directly; both take the DateFormat from a stored integer.
            ProtectedSelfHolder040.Invoke(txtDayMetInvDis, DayHolder.Call(String.Empty, InstanceHolder093.Call(ValueToDateConverter.Invoke(SelfHolder042.Call(DateTextConverter.Invoke(InstanceHolder115.Invoke(fre.dtpInvoicesMetDisp)))), CType(ResourceReader.ReadInt32(162664), DateFormat))))
            Holder009.Invoke(txtDayMetInvDis, ResourceReader.ReadInt32(162668) <> 0)
        Else
            ' Only this branch sets the visibility of txtDayMetInvDisshow; the checked branch
            ' leaves that control as it was.
            Holder009.Invoke(txtDayMetInvDis, ResourceReader.ReadInt32(162672) <> 0)
            Holder009.Invoke(txtDayMetInvDisshow, ResourceReader.ReadInt32(162676) <> 0)
        End If

        If BoolConverter.Invoke(fre.ChkCloseSale) Then
            Holder009.Invoke(Label40, ResourceReader.ReadInt32(162680) <> 0)
        Else
            Holder009.Invoke(Label40, ResourceReader.ReadInt32(162684) <> 0)
        End If
        ' The same If(..., 1, 0) pattern decides whether TextBox151 and txtInvoiceDocNo are shown.
        ' Text is written only on the true path; the false path only sets visibility flags.
        If If(SlotHolder106.Call(SelfHolder042.Call(Holder045.Invoke(fre.txtInvoiceDocNo)), String.Empty, ResourceReader.ReadInt32(162688) <> 0) = ResourceReader.ReadInt32(162692), 1, 0) = ResourceReader.ReadInt32(162696) Then
            Holder009.Invoke(TextBox151, ResourceReader.ReadInt32(162700) <> 0)
            ProtectedSelfHolder040.Invoke(txtInvoiceDocNo, SelfHolder042.Call(Holder045.Invoke(fre.txtInvoiceDocNo)))
        Else
            Holder009.Invoke(TextBox151, ResourceReader.ReadInt32(162704) <> 0)
            Holder009.Invoke(txtInvoiceDocNo, ResourceReader.ReadInt32(162708) <> 0)
        End If
        fre = InvBillDetailFormHolder.InvoiceDetailForm
    End Sub

End Class
