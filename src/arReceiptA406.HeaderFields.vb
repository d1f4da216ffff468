' Fills a receipt report's page header from the active invoice-detail form and the stored product
' record. The VAT captions are chosen by template and note setting. Then come the logo and the
' layout of the seller block, the seller's name, address, bank and phone text, and finally the
' buyer, amount and date fields. Several fields are set only on some branches, so those keep
' whatever text they held before the header was formatted.
Imports Support

Partial Public Class arReceiptA406
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Handles ReportPageHeader.Format, so this runs each time ActiveReports formats the page
    ''' header. Every assignment below is therefore made again for each page, from whatever the form
    ''' and RecordStore.Product hold at that moment.
    ''' </summary>
    Private Sub FillReceiptSections(sender As Object, e As EventArgs) Handles ReportPageHeader.Format
        Dim strInvoiceNum1 As String
        Dim strDay1 As String
        Dim frm As frmInvoiceDetail
        ' The checkbox value from BoolConverter is compared with a flag read from the resource
        ' table, and the result picks which of the two caption tables below applies.
        If BoolConverter.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.chkStandardNote) = (ResourceReader.ReadInt32(204676) <> 0) Then
            ' The template index is shifted by a resource value, so cases 0 to 8 cover nine
            ' consecutive template values. An index outside that range matches no case, and all
            ' three VAT caption boxes keep their previous text.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.cboTemplate) - ResourceReader.ReadInt32(204680)
                Case 0
                    Me.txtVATInv1.Text = StringTable2.GetString(61895)
                    Me.txtVATInv2.Text = StringTable2.GetString(324327)
                    Me.txtVATInv3.Text = StringTable2.GetString(326111)
                Case 1
                    Me.txtVATInv1.Text = StringTable2.GetString(61924)
                    Me.txtVATInv2.Text = StringTable2.GetString(324342)
                    Me.txtVATInv3.Text = StringTable2.GetString(326111)
                Case 2
                    Me.txtVATInv1.Text = StringTable2.GetString(61947)
                    ' Only case 2 changes fonts. The family comes from the string table and the
                    ' size and style from resources; the other cases leave both caption fonts as
                    ' they are.
                    Me.txtVATInv1.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(204684), CType(ResourceReader.ReadInt32(204688), FontStyle))
                    Me.txtVATInv2.Text = StringTable2.GetString(324365)
                    Me.txtVATInv2.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(204692), CType(ResourceReader.ReadInt32(204696), FontStyle))
                    Me.txtVATInv3.Text = StringTable2.GetString(326111)
                Case 3
                    Me.txtVATInv1.Text = StringTable2.GetString(62000)
                    ' Cases 3, 4, 6, 7 and 8 do not touch txtVATInv2, so its text is whatever an
                    ' earlier format left there.
                    Me.txtVATInv3.Text = StringTable2.GetString(326249)
                Case 4
                    Me.txtVATInv1.Text = StringTable2.GetString(62047)
                    Me.txtVATInv3.Text = StringTable2.GetString(326111)
                Case 5
                    Me.txtVATInv1.Text = StringTable2.GetString(62108)
                    Me.txtVATInv2.Text = StringTable2.GetString(324404)
                    Me.txtVATInv3.Text = StringTable2.GetString(326111)
                Case 6
                    Me.txtVATInv1.Text = StringTable2.GetString(62131)
                    Me.txtVATInv3.Text = StringTable2.GetString(326249)
                Case 7
                    Me.txtVATInv1.Text = StringTable2.GetString(62176)
                    Me.txtVATInv3.Text = StringTable2.GetString(326249)
                Case 8
                    Me.txtVATInv1.Text = StringTable2.GetString(325796)
                    Me.txtVATInv3.Text = StringTable2.GetString(326249)
            End Select
        Else
            ' Here the shift comes from a different resource entry. txtVATInv2 is never assigned
            ' in this table, and cases 2, 3, 4, 6, 7 and 8 copy the form's VAT note text through
            ' SelfHolder042.
            Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.cboTemplate) - ResourceReader.ReadInt32(204700)
                Case 0
                    Me.txtVATInv1.Text = StringTable2.GetString(61895)
                    Me.txtVATInv3.Text = StringTable2.GetString(326111)
                Case 1
                    Me.txtVATInv1.Text = StringTable2.GetString(61924)
                    Me.txtVATInv3.Text = StringTable2.GetString(326111)
                Case 2
                    Me.txtVATInv1.Text = SelfHolder042.Execute(ReportContext.ActiveDocument.frmInvoiceDetail.txtVATNote.Text)
                    Me.txtVATInv3.Text = StringTable2.GetString(326111)
                Case 3
                    Me.txtVATInv1.Text = SelfHolder042.Execute(ReportContext.ActiveDocument.frmInvoiceDetail.txtVATNote.Text)
                    Me.txtVATInv3.Text = StringTable2.GetString(326249)
                Case 4
                    Me.txtVATInv1.Text = SelfHolder042.Execute(ReportContext.ActiveDocument.frmInvoiceDetail.txtVATNote.Text)
                    Me.txtVATInv3.Text = StringTable2.GetString(326111)
                Case 5
                    Me.txtVATInv1.Text = StringTable2.GetString(325741)
                    Me.txtVATInv3.Text = StringTable2.GetString(326111)
                Case 6
                    Me.txtVATInv1.Text = SelfHolder042.Execute(ReportContext.ActiveDocument.frmInvoiceDetail.txtVATNote.Text)
                    Me.txtVATInv3.Text = StringTable2.GetString(326249)
                Case 7
                    Me.txtVATInv1.Text = SelfHolder042.Execute(ReportContext.ActiveDocument.frmInvoiceDetail.txtVATNote.Text)
                    Me.txtVATInv3.Text = StringTable2.GetString(326249)
                Case 8
                    Me.txtVATInv1.Text = SelfHolder042.Execute(ReportContext.ActiveDocument.frmInvoiceDetail.txtVATNote.Text)
                    Me.txtVATInv3.Text = StringTable2.GetString(326249)
            End Select
        End If
        ' Only an empty buyer box triggers the Holder009 call on txtVATDemo2. A non-empty buyer
        ' leaves that control's state unchanged.
        If ReportContext.ActiveDocument.frmInvoiceDetail.txtBuyer.Text = "" Then
            Holder009.Invoke(Me.txtVATDemo2, ResourceReader.ReadInt32(204712) <> 0)
        End If
        ' VB's And does not short-circuit, so both trimmed demo texts are evaluated even when the
        ' _cacheLimit test fails. If neither branch matches, txtVATDemo1 keeps its previous text.
        If _cacheLimit = ResourceReader.ReadInt32(204716) And ((SpaceTrimmer.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDemoText1.Text) = "") = (ResourceReader.ReadInt32(204728) <> 0)) Then
            Me.txtVATDemo1.Text = ReportContext.ActiveDocument.frmInvoiceDetail.txtDemoText1.Text
        ElseIf ((_cacheLimit = ResourceReader.ReadInt32(204732)) = (ResourceReader.ReadInt32(204736) <> 0)) And ((SpaceTrimmer.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.txtDemoText2.Text) = "") = (ResourceReader.ReadInt32(204748) <> 0)) Then
            Me.txtVATDemo1.Text = ReportContext.ActiveDocument.frmInvoiceDetail.txtDemoText2.Text
        End If
        ' DatabaseModule.MessageText is joined with the product's logo file name, and
        ' SlotHolder115's result on that string picks the branch. Only the path where this
        ' succeeds and chkShowLogo is checked skips the repositioning of the four seller text
        ' boxes.
        If SlotHolder115.Execute(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
            If BoolConverter.Invoke(ReportContext.ActiveDocument.frmInvoiceDetail.chkShowLogo) Then
                ' Loads the product logo through SelfHolder013 and finishes with
                ' PictureZoomSetter, whereas the fallback paths below finish with RouteHolder.
                Me.picLogo.Image = SelfHolder013.Execute(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(204752) <> 0)
                PictureZoomSetter.Invoke(Me.picLogo)
            Else
                ' A second file name from the string table is tried next, and
                ' LogoImageHolder.LogoImage is used when SlotHolder115 rejects that too.
                If SlotHolder115.Execute(DatabaseModule.MessageText & StringTable2.GetString(295691)) Then
                    Me.picLogo.Image = SelfHolder013.Execute(DatabaseModule.MessageText & StringTable2.GetString(295691))
                    Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(204756) <> 0)
                    RouteHolder.Invoke(Me.picLogo)
                Else
                    Me.picLogo.Image = LogoImageHolder.LogoImage
                    Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(204760) <> 0)
                    RouteHolder.Invoke(Me.picLogo)
                End If
                ' Each seller box gets a value InstanceHolder108 builds from its own resource
                ' single. Each of the two fallback paths reads its own set of four resource
                ' entries.
                InstanceHolder126.Invoke(Me.txtCustomerCode, InstanceHolder108.Execute(ResourceReader.ReadSingle(204764)))
                InstanceHolder126.Invoke(Me.txtAddress, InstanceHolder108.Execute(ResourceReader.ReadSingle(204768)))
                InstanceHolder126.Invoke(Me.txtPhone, InstanceHolder108.Execute(ResourceReader.ReadSingle(204772)))
                InstanceHolder126.Invoke(Me.txtCompanyTaxCode, InstanceHolder108.Execute(ResourceReader.ReadSingle(204776)))
            End If
        Else
            If SlotHolder115.Execute(DatabaseModule.MessageText & StringTable2.GetString(295691)) Then
                Me.picLogo.Image = SelfHolder013.Execute(DatabaseModule.MessageText & StringTable2.GetString(295691))
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(204780) <> 0)
                RouteHolder.Invoke(Me.picLogo)
            Else
                Me.picLogo.Image = LogoImageHolder.LogoImage
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(204784) <> 0)
                RouteHolder.Invoke(Me.picLogo)
            End If
            InstanceHolder126.Invoke(Me.txtCustomerCode, InstanceHolder108.Execute(ResourceReader.ReadSingle(204788)))
            InstanceHolder126.Invoke(Me.txtAddress, InstanceHolder108.Execute(ResourceReader.ReadSingle(204792)))
            InstanceHolder126.Invoke(Me.txtPhone, InstanceHolder108.Execute(ResourceReader.ReadSingle(204796)))
            InstanceHolder126.Invoke(Me.txtCompanyTaxCode, InstanceHolder108.Execute(ResourceReader.ReadSingle(204800)))
        End If
        ' When the branch-name test passes, the company name is followed by the branch name
        ' between two string-table pieces. Otherwise only the company name is shown.
        If (RecordStore.Product.BranchName = "") = (ResourceReader.ReadInt32(204812) <> 0) Then
            Me.txtCustomerCode.Text = "" & SelfHolder042.Execute(RecordStore.Product.CompanyName) & StringTable2.GetString(344) & RecordStore.Product.BranchName & StringTable2.GetString(24774)
        Else
            Me.txtCustomerCode.Text = "" & SelfHolder042.Execute(RecordStore.Product.CompanyName)
        End If

        ' strInvoiceNum1 collects the bank text despite its name. It starts empty and stays empty
        ' when none of the three branches below match, for example when the first test fails and
        ' both account and bank name are non-empty.
        strInvoiceNum1 = String.Empty
        If RecordStore.Product.IsBilingual = (ResourceReader.ReadInt32(204840) <> 0) Then
            ' Three cases are distinguished: both emptiness tests passing against resource flags,
            ' a bank name that is strictly empty, and an account that is strictly empty. The
            ' bilingual flag only changes which label strings surround the values.
            If ((RecordStore.Product.BankAccount = "") = (ResourceReader.ReadInt32(204852) <> 0)) And ((RecordStore.Product.BankName = "") = (ResourceReader.ReadInt32(204864) <> 0)) Then
                strInvoiceNum1 = StringTable2.GetString(295710) & RecordStore.Product.BankAccount & StringTable2.GetString(295725) & RecordStore.Product.BankName
            ElseIf ((RecordStore.Product.BankAccount = "") = (ResourceReader.ReadInt32(204876) <> 0)) And (RecordStore.Product.BankName = "") Then
                strInvoiceNum1 = StringTable2.GetString(295710) & RecordStore.Product.BankAccount
            ElseIf (RecordStore.Product.BankAccount = "") And ((RecordStore.Product.BankName = "") = (ResourceReader.ReadInt32(204904) <> 0)) Then
                strInvoiceNum1 = StringTable2.GetString(295746) & RecordStore.Product.BankName
            End If
        Else
            If ((RecordStore.Product.BankAccount = "") = (ResourceReader.ReadInt32(204916) <> 0)) And ((RecordStore.Product.BankName = "") = (ResourceReader.ReadInt32(204928) <> 0)) Then
                strInvoiceNum1 = StringTable2.GetString(295765) & RecordStore.Product.BankAccount & StringTable2.GetString(295780) & RecordStore.Product.BankName
            ElseIf ((RecordStore.Product.BankAccount = "") = (ResourceReader.ReadInt32(204940) <> 0)) And (RecordStore.Product.BankName = "") Then
                strInvoiceNum1 = StringTable2.GetString(295765) & RecordStore.Product.BankAccount
            ElseIf (RecordStore.Product.BankAccount = "") And ((RecordStore.Product.BankName = "") = (ResourceReader.ReadInt32(204968) <> 0)) Then
                strInvoiceNum1 = StringTable2.GetString(295797) & RecordStore.Product.BankName
            End If
        End If
        ' strDay1 combines phone and fax in the same three-way pattern as the bank text, with the
        ' separator used only when both parts are included.
        strDay1 = String.Empty
        If ((RecordStore.Product.Phone = "") = (ResourceReader.ReadInt32(204980) <> 0)) And ((RecordStore.Product.Fax = "") = (ResourceReader.ReadInt32(204992) <> 0)) Then
            strDay1 = "" & RecordStore.Product.Phone & StringTable2.GetString(130359) & RecordStore.Product.Fax
        ElseIf ((RecordStore.Product.Phone = "") = (ResourceReader.ReadInt32(205004) <> 0)) And (RecordStore.Product.Fax = "") Then
            strDay1 = "" & RecordStore.Product.Phone
        ElseIf (RecordStore.Product.Phone = "") And ((RecordStore.Product.Fax = "") = (ResourceReader.ReadInt32(205032) <> 0)) Then
            strDay1 = "" & RecordStore.Product.Fax
        End If
        If RecordStore.Product.IsBilingual = (ResourceReader.ReadInt32(205036) <> 0) Then
            ' In bilingual mode, a district equal to a fixed string-table value switches to a
            ' layout that uses different separators and leaves Street unprocessed by
            ' SelfHolder042.
            If SelfHolder042.Execute(RecordStore.Product.District) = StringTable2.GetString(109006) Then
                ' The bank text is appended after a separator unconditionally, so an empty
                ' strInvoiceNum1 still leaves that trailing separator on the address.
                Me.txtAddress.Text = "" & RecordStore.Product.Street & StringTable2.GetString(69591) & SelfHolder042.Execute(RecordStore.Product.Ward) & StringTable2.GetString(69588) & SelfHolder042.Execute(RecordStore.Product.District) & StringTable2.GetString(69588) & SelfHolder042.Execute(RecordStore.Product.Province) & StringTable2.GetString(130359) & strInvoiceNum1
            Else
                Me.txtAddress.Text = "" & SelfHolder042.Execute(RecordStore.Product.Street) & StringTable2.GetString(69574) & SelfHolder042.Execute(RecordStore.Product.Ward) & StringTable2.GetString(69581) & SelfHolder042.Execute(RecordStore.Product.District) & StringTable2.GetString(69588) & SelfHolder042.Execute(RecordStore.Product.Province) & StringTable2.GetString(130359) & strInvoiceNum1
            End If
        Else
            Me.txtAddress.Text = "" & RecordStore.Product.Street & StringTable2.GetString(69588) & SelfHolder042.Execute(RecordStore.Product.Ward) & StringTable2.GetString(69588) & SelfHolder042.Execute(RecordStore.Product.District) & StringTable2.GetString(69588) & SelfHolder042.Execute(RecordStore.Product.Province) & StringTable2.GetString(130359) & strInvoiceNum1
        End If

        ' Or evaluates both sides, and a pass on either the phone or the fax test appends strDay1
        ' with a separator, even if strDay1 itself ended up empty.
        If ((RecordStore.Product.Phone = "") = (ResourceReader.ReadInt32(205188) <> 0)) Or ((RecordStore.Product.Fax = "") = (ResourceReader.ReadInt32(205200) <> 0)) Then
            Me.txtAddress.Text = Me.txtAddress.Text & StringTable2.GetString(130359) & strDay1
        End If
        Me.txtCompanyTaxCode.Text = "" & RecordStore.Product.TaxCode
        frm = ReportContext.ActiveDocument.frmInvoiceDetail
        Me.txtInvoiceNo.Text = SelfHolder042.Execute(frm.txtInvoiceNo.Text)
        ' The same processed invoice number feeds both the text box and the barcode control, so
        ' the two always show matching values.
        LateBoundTextSetter.Invoke(Me.barInvoiceNo, SelfHolder042.Execute(frm.txtInvoiceNo.Text))
        Me.txtCustomerName.Text = SelfHolder042.Execute(frm.txtBuyer.Text)
        ' SlotHolder078 receives the deposit box via PloverHolder plus an integer and a flag from
        ' resources. When it returns false, the deposit field is explicitly blanked rather than
        ' left stale.
        If SlotHolder078.Execute(PloverHolder.Invoke(frm.txtDeposit), ResourceReader.ReadInt32(205204), ResourceReader.ReadInt32(205208) <> 0) Then
            Me.txtDepositValue.Text = SelfHolder042.Execute(frm.txtDeposit.Text)
        Else
            Me.txtDepositValue.Text = ""
        End If
        Me.txtTotal.Text = "" & SelfHolder042.Execute(frm.txtTotal.Text)
        Me.txtVATAmount.Text = "" & SelfHolder042.Execute(frm.txtVATAmount.Text)
        Me.txtPaymentMethod.Text = "" & frm.cboPaymentMethod.Text
        ' Unlike the deposit, the customer address is only written when the check on the total
        ' passes. Otherwise it keeps its prior text.
        If SlotHolder078.Execute(PloverHolder.Invoke(frm.txtTotal), ResourceReader.ReadInt32(205212), ResourceReader.ReadInt32(205216) <> 0) Then
            Me.txtCustomerAddress.Text = frm.txtAddress.Text
        End If
        Me.txtBuyerTaxCode.Text = "" & frm.txtCustomerTaxCode.Text
        Me.txtBuyerAccount.Text = "" & frm.txtAccountNo.Text
        ' The due date goes through InstanceHolder115, DateTextConverter, SelfHolder042 and
        ' ValueToDateConverter before InstanceHolder093 formats it. The delivery date below goes
        ' straight from InstanceHolder115 to formatting, and the two DateFormat values come from
        ' separate resource entries.
        Me.txtDueDate.Text = "" & InstanceHolder093.Execute(ValueToDateConverter.Invoke(SelfHolder042.Execute(DateTextConverter.Invoke(InstanceHolder115.Invoke(frm.dtpDueDate)))), CType(ResourceReader.ReadInt32(205220), DateFormat))
        Me.txtDeliveryDate.Text = "" & InstanceHolder093.Execute(InstanceHolder115.Invoke(frm.dtpDeliveryDate), CType(ResourceReader.ReadInt32(205224), DateFormat))
        Me.txtRemark.Text = "" & frm.txtRemark.Text
        ' Each checkbox picks between two resource flags passed to Holder009. The due-date and
        ' delivery-date pairs pass a flag for the value box and another for its label, so both
        ' sides of each pair are set on every format.
        If BoolConverter.Invoke(frm.chkBarcode) Then
            Holder009.Invoke(Me.barInvoiceNo, ResourceReader.ReadInt32(205228) <> 0)
        Else
            Holder009.Invoke(Me.barInvoiceNo, ResourceReader.ReadInt32(205232) <> 0)
        End If
        If BoolConverter.Invoke(frm.chkDueDate) Then
            Holder009.Invoke(Me.txtDueDate, ResourceReader.ReadInt32(205236) <> 0)
            Holder009.Invoke(Me.lblDueDate, ResourceReader.ReadInt32(205240) <> 0)
        Else
            Holder009.Invoke(Me.txtDueDate, ResourceReader.ReadInt32(205244) <> 0)
            Holder009.Invoke(Me.lblDueDate, ResourceReader.ReadInt32(205248) <> 0)
        End If
        If BoolConverter.Invoke(frm.chkDeliveryDate) Then
            Holder009.Invoke(Me.txtDeliveryDate, ResourceReader.ReadInt32(205252) <> 0)
            Holder009.Invoke(Me.lblDeliveryDate, ResourceReader.ReadInt32(205256) <> 0)
        Else
            Holder009.Invoke(Me.txtDeliveryDate, ResourceReader.ReadInt32(205260) <> 0)
            Holder009.Invoke(Me.lblDeliveryDate, ResourceReader.ReadInt32(205264) <> 0)
        End If
        frm = InvoiceDetailFormHolder.Form
    End Sub

End Class
