' Fills the quotation report's page header from the enterprise record (cEnt), application
' parameters (cVar) and the active document's quotation detail, all inside one handler that runs
' whenever the page header section formats. It works in stages: fiscal id, contact lines, a notes
' block, logo and customer visibility, then note labels, numbering and dates. Most visibility and
' text choices branch on the quotation's form detail id and its bFamiliar flag. Order matters:
' lblNote.Text is set by a general rule and then overwritten for proforma and corrective invoice
' forms. The subject line reads lblNoteTextSubject.Text, so its output depends on whatever text
' that label holds when this runs.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports DevComponents.DotNetBar
Imports Support

Partial Public Class arQuotationA402
    Inherits ActiveReport

    ''' <summary>
    ''' Runs on every format of the page header, so all header fields are recomputed for each page
    ''' rather than set once.
    ''' </summary>
    Private Sub PopulateQuotationFields(sender As Object, e As EventArgs) Handles PageHeaderSection.Format
        Dim sNotification As String
        Dim sNotification2 As String
        ' Every document-specific value below comes from this one quotation detail object.
        Dim cQuation As frmQuotationDetail = ReportContext.ActiveDocument.QuotationDetail

        ' When the VAT flag is on, the field holds the bare value; when off, the value follows the
        ' Proposal_ENFISCID resource and a separator. A subject equal to gcsNOTARA switches the
        ' value from the VAT number to sRA.
        If cEnt.bShowVATNumber = True Then
            If cQuation.sSubject <> gcsNOTARA Then
                txtENTFISCID.Text = cEnt.sVATNumber
            Else
                ' With bShowRA off, txtENTFISCID keeps whatever text it already had. txtVATAdd is
                ' set only in this branch.
                If cEnt.bShowRA = True Then
                    txtENTFISCID.Text = cEnt.sRA
                End If
                txtVATAdd.Text = cEnt.LoadEnterprise().bankInfo.sVAT
            End If
        Else
            If cQuation.sSubject = gcsNOTARA Then
                If cEnt.bShowRA = True Then
                    txtENTFISCID.Text = My.Resources.Proposal_ENFISCID & cVar.sSp & cEnt.sRA
                Else
                    ' When RA display is off, a resource text stands in place of the RA value
                    ' after the label.
                    txtENTFISCID.Text = My.Resources.Proposal_ENFISCID & cVar.sSp & My.Resources.Proposal_prs_41
                End If
            Else
                txtENTFISCID.Text = My.Resources.Proposal_ENFISCID & cVar.sSp & cEnt.sVATNumber
            End If
        End If

        ' Language 0 uses the base enterprise fields and 1 the EN variants; any other value leaves
        ' phone, fax and address untouched. The address puts one space after the street and joins
        ' city, zip, preposition, country, phone prefix and phone with no separator.
        Select Case cQuation.iLanguage
            Case 0
                txtEntTel.Text = String.Format("{0} {1}", cEnt.GetPhoneFaxNo, cEnt.sPhone)
                txtEntFax.Text = String.Format("{0} {1}", cEnt.GetPhoneFaxNo, cEnt.sFax)
                txtAddress.Text = String.Format("{0} {1}{2}{3}{4}{5}{6}", cEnt.sAddress, cEnt.sCity, cEnt.sZip, cEnt.sCityPreposition, cEnt.GetCountry.sDescr, cEnt.GetPhoneFaxNo, cEnt.sPhone)
            Case 1
                txtEntTel.Text = String.Format("{0} {1}", cEnt.GetPhoneFaxNo, cEnt.sPhoneEN)
                txtEntFax.Text = String.Format("{0} {1}", cEnt.GetPhoneFaxNo, cEnt.sFaxEN)
                txtAddress.Text = String.Format("{0} {1}{2}{3}{4}{5}{6}", cEnt.sAddressEN, cEnt.sCityEN, cEnt.sZip, cEnt.sCityPrepositionEN, cEnt.GetCountry.sDescrEN, cEnt.GetPhoneFaxNo, cEnt.sPhoneEN)
        End Select
        ' Both addresses present gives "mail sep pec"; otherwise plain concatenation yields
        ' whichever one is non-empty, e.g. "a" and "" give "a", and two empty values give an empty
        ' field.
        If (Not String.IsNullOrEmpty(cEnt.sEMail)) AndAlso (Not String.IsNullOrEmpty(cEnt.sEmailPEC)) Then
            txtEntEMail.Text = cEnt.sEMail & cVar.sSp & cEnt.sEmailPEC
        Else
            txtEntEMail.Text = cEnt.sEMail & cEnt.sEmailPEC
        End If
        txtEntWebSite.Text = cEnt.sWeb

        ' Only when bPrintNotification is set, two notes that are both non-empty are joined by
        ' cUti.sConcatWithDelimitierAndLimit with gcsSpace2 and gcsDash. A single non-empty note
        ' is used alone, and none leaves an empty string.
        sNotification2 = String.Empty
        If (cVar.cParam.bPrintNotification = True) Then
            If (Not String.IsNullOrEmpty(cEnt.sNotes)) And (Not String.IsNullOrEmpty(cEnt.sNotes2)) Then
                sNotification2 = cUti.sConcatWithDelimitierAndLimit(gcsSpace2, cEnt.sNotes, gcsDash, cEnt.sNotes2)
            ElseIf (Not String.IsNullOrEmpty(cEnt.sNotes)) Then
                sNotification2 = cEnt.sNotes
            ElseIf (Not String.IsNullOrEmpty(cEnt.sNotes2)) Then
                sNotification2 = cEnt.sNotes2
            End If
        End If

        ' Same rule as the notes above, applied to the two notification lines under
        ' bPrintAdditionalNotification.
        sNotification = String.Empty
        If (cVar.cParam.bPrintAdditionalNotification = True) Then
            If (Not String.IsNullOrEmpty(cEnt.sNotificationFirstLine)) And (Not String.IsNullOrEmpty(cEnt.sNotificationSecndLine)) Then
                sNotification = cUti.sConcatWithDelimitierAndLimit(gcsSpace2, cEnt.sNotificationFirstLine, gcsDash, cEnt.sNotificationSecndLine)
            ElseIf (Not String.IsNullOrEmpty(cEnt.sNotificationFirstLine)) Then
                sNotification = cEnt.sNotificationFirstLine
            ElseIf (Not String.IsNullOrEmpty(cEnt.sNotificationSecndLine)) Then
                sNotification = cEnt.sNotificationSecndLine
            End If
        End If

        ' The additional notification follows the combined notes after two line breaks. When there is
        ' none, the field shows the combined notes alone.
        If (sNotification <> String.Empty) Then
            sNotification = cVar.sCRLF & cVar.sCRLF & sNotification
            txtEntNoteFirstLine.Text = String.Format("{0}{1}", sNotification2, sNotification)
        Else
            txtEntNoteFirstLine.Text = String.Format("{0}", sNotification2)
        End If

        ' The logo starts hidden and is shown only for bFamiliar quotations with a non-empty
        ' report logo path; the image comes from LogoImageHolder.LogoImage.
        txtLogo.Visible = False
        If cQuation.bFamiliar Then
            If (Not String.IsNullOrEmpty(cEnt.sPathLogoReports)) Then
                txtLogo.Visible = True
                txtLogo.Image = LogoImageHolder.LogoImage
            End If
        End If

        ' Supplies bPrintEstimationNote, bPrintNoteAuto and sNotePrintDefault for the note rules
        ' below.
        Dim frmDocDetail = cVar.cParam.GetFormDocumentDetail(cQuation.iIDFormDetl)

        ' For bFamiliar, customer labels and fields are hidden; the address text set here is
        ' hidden too and is assigned again at the end. The other branch does not change
        ' txtCustomerAddress visibility.
        If cQuation.bFamiliar = True Then
            lblCustomerCode.Visible = False
            txtCustomerCode.Visible = False
            lblCustomerName.Visible = False
            txtCustomerName.Visible = False
            lblPIVACF.Visible = False
            txtCustomerVatNum.Visible = False
            lblCustomerAddress.Visible = False
            txtCustomerAddress.Text = cQuation.sCustomerAddress & cVar.sSp & cQuation.sCustomerCity & cVar.sSp & cQuation.sCustomerZip
            txtCustomerAddress.Visible = False
            lblCustomerCity.Visible = False
        Else
            lblCustomerCode.Visible = True
            txtCustomerCode.Visible = True
            lblCustomerName.Visible = True
            txtCustomerName.Visible = True
            lblPIVACF.Visible = True
            txtCustomerVatNum.Visible = True
            lblCustomerAddress.Visible = True
            lblCustomerCity.Visible = True
        End If

        ' Proforma forms show only lblNote. Plain estimates show the note-text label, commessa
        ' estimates the subject label, and in both estimate groups the title follows
        ' bPrintEstimationNote. All other forms hide all four labels.
        If (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMACLIENT) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMAFAMILY) Then
            lblNote.Visible = True
            lblNoteTitle.Visible = False
            lblNoteTextSubject.Visible = False
            lblNoteTextNote.Visible = False
        ElseIf (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILY) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENT) Then
            lblNote.Visible = False
            If frmDocDetail.bPrintEstimationNote Then
                lblNoteTitle.Visible = True
            Else
                lblNoteTitle.Visible = False
            End If
            lblNoteTextSubject.Visible = False
            lblNoteTextNote.Visible = True
        ElseIf (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENTCOMMESSA) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILYCOMMESSA) Then
            lblNote.Visible = False
            If frmDocDetail.bPrintEstimationNote Then
                lblNoteTitle.Visible = True
            Else
                lblNoteTitle.Visible = False
            End If
            lblNoteTextSubject.Visible = True
            lblNoteTextNote.Visible = False
        Else
            lblNote.Visible = False
            lblNoteTitle.Visible = False
            lblNoteTextSubject.Visible = False
            lblNoteTextNote.Visible = False
        End If

        ' Builds "estimate prefix, sNote1, slash, name label, sNote2", appending "-sNote3" and/or
        ' "-sub label sNote4" when those are not gcsNULL; when both are present they are joined by
        ' comma and space. Commessa forms use gcsPRN_NAME_IDEN, plain estimates gcsPRN_NAME, and
        ' other forms leave it empty.
        Dim sNoteEst As String = String.Empty
        If (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENTCOMMESSA) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILYCOMMESSA) Then
            If (cQuation.sNote3 = gcsNULL) AndAlso (cQuation.sNote4 = gcsNULL) Then
                sNoteEst = String.Format("{0}{1}{2}{3}{4}", gcsPRN_ESTIMATE, cQuation.sNote1, gcsSlash, gcsPRN_NAME_IDEN, cQuation.sNote2)
            ElseIf (cQuation.sNote3 <> gcsNULL) AndAlso (cQuation.sNote4 = gcsNULL) Then
                sNoteEst = String.Format("{0}{1}{2}{3}{4}", gcsPRN_ESTIMATE, cQuation.sNote1, gcsSlash, gcsPRN_NAME_IDEN, cQuation.sNote2 & gcsDash & cQuation.sNote3)
            ElseIf (cQuation.sNote3 = gcsNULL) AndAlso (cQuation.sNote4 <> gcsNULL) Then
                sNoteEst = String.Format("{0}{1}{2}{3}{4}", gcsPRN_ESTIMATE, cQuation.sNote1, gcsSlash, gcsPRN_NAME_IDEN, cQuation.sNote2 & gcsDash & gcsPRN_ESTIMATE_SUB & cQuation.sNote4)
            Else
                sNoteEst = String.Format("{0}{1}{2}{3}{4}", gcsPRN_ESTIMATE, cQuation.sNote1, gcsSlash, gcsPRN_NAME_IDEN, cQuation.sNote2 & gcsDash & cQuation.sNote3 & gcsCommaAndSpace & gcsPRN_ESTIMATE_SUB & cQuation.sNote4)
            End If

        ElseIf (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILY) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENT) Then
            If (cQuation.sNote3 = gcsNULL) AndAlso (cQuation.sNote4 = gcsNULL) Then
                sNoteEst = String.Format("{0}{1}{2}{3}{4}", gcsPRN_ESTIMATE, cQuation.sNote1, gcsSlash, gcsPRN_NAME, cQuation.sNote2)
            ElseIf (cQuation.sNote3 <> gcsNULL) AndAlso (cQuation.sNote4 = gcsNULL) Then
                sNoteEst = String.Format("{0}{1}{2}{3}{4}", gcsPRN_ESTIMATE, cQuation.sNote1, gcsSlash, gcsPRN_NAME, cQuation.sNote2 & gcsDash & cQuation.sNote3)
            ElseIf (cQuation.sNote3 = gcsNULL) AndAlso (cQuation.sNote4 <> gcsNULL) Then
                sNoteEst = String.Format("{0}{1}{2}{3}{4}", gcsPRN_ESTIMATE, cQuation.sNote1, gcsSlash, gcsPRN_NAME, cQuation.sNote2 & gcsDash & gcsPRN_ESTIMATE_SUB & cQuation.sNote4)
            Else
                sNoteEst = String.Format("{0}{1}{2}{3}{4}", gcsPRN_ESTIMATE, cQuation.sNote1, gcsSlash, gcsPRN_NAME, cQuation.sNote2 & gcsDash & cQuation.sNote3 & gcsCommaAndSpace & gcsPRN_ESTIMATE_SUB & cQuation.sNote4)
            End If
        End If

        ' Prefix plus the estimate auto-increment title plus the subject label's current text;
        ' forms outside both estimate groups leave txtQuotationSubject unchanged.
        If (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENTCOMMESSA) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILYCOMMESSA) Then
            txtQuotationSubject.Text = String.Format("{0}{1}{2}", gcsPRN_ESTIMATE_LAVORATIONE_OGGETTO, paramsAutoInc(AutoIncType.cESTIMATE).sTitle, lblNoteTextSubject.Text)
        ElseIf (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILY) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENT) Then
            txtQuotationSubject.Text = String.Format("{0}{1}{2}", gcsPRN_ESTIMATE_PRESTAZIONE_OGGETTO, paramsAutoInc(AutoIncType.cESTIMATE).sTitle, lblNoteTextSubject.Text)
        End If

        ' For subjects other than gcsNOTAACCR and gcsNOTADEBT, the form's default note wins over
        ' the quotation note when auto-printing is on and the default is not gcsNULL.
        If (cQuation.sSubject <> gcsNOTAACCR) AndAlso (cQuation.sSubject <> gcsNOTADEBT) Then
            If (frmDocDetail.bPrintNoteAuto = True) AndAlso (frmDocDetail.sNotePrintDefault <> gcsNULL) Then
                lblNote.Text = frmDocDetail.sNotePrintDefault
            Else
                lblNote.Text = cQuation.sNote
            End If
        End If

        ' Overrides the rule above for proforma forms: sNote, plus two line breaks and sNote1 when
        ' an order number is present.
        If (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMACLIENT) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMAFAMILY) Then
            If cQuation.sOrderNr <> gcsNULL Then
                lblNote.Text = cQuation.sNote & cVar.sCRLF & cVar.sCRLF & cQuation.sNote1
            Else
                lblNote.Text = cQuation.sNote
            End If
        End If
        If (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERCORRECTIVEINVOICECLIENT) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERCORRECTIVEINVOICEFAMILY) Then
            lblNote.Text = cQuation.sNote
        End If

        ' sNote1 comes first and sNoteEst, which itself contains sNote1 again, follows directly;
        ' for forms outside the estimate groups this is just sNote1.
        lblNoteTextNote.Text = cQuation.sNote1 & sNoteEst

        txtAutoCheck.Text = cQuation.sTitleTypeQuotation

        ' Commessa estimates keep the title read above. For other forms,
        ' incrementTypeTitleParameters runs on every header format and the title is read again
        ' afterwards, so the field shows sTitleTypeQuotation as it stands after that call.
        If (cQuation.iIDFormDetl <> myDocEnum.cFormDetailSELLERESTIMATECLIENTCOMMESSA) AndAlso (cQuation.iIDFormDetl <> myDocEnum.cFormDetailSELLERESTIMATEFAMILYCOMMESSA) Then
            incrementTypeTitleParameters()
            txtAutoCheck.Text = cQuation.sTitleTypeQuotation
        End If

        ' Both branches set the same main title; bFamiliar only adds clearing the auto-check
        ' field.
        If cQuation.bFamiliar = True Then
            txtAutoCheck.Text = ""
            txtMainTItle.Text = cQuation.sTitleTypeQuotation
        Else
            txtMainTItle.Text = cQuation.sTitleTypeQuotation
        End If

        txtCustomerName.Text = cQuation.sCustomer
        txtCustomerVatNum.Text = cQuation.sCustomerVATNr
        txtCustomerCode.Text = cQuation.iIDCustomer
        ' For bFamiliar, only a client estimate with a non-Nothing order number fills txtNr and
        ' txtNrA; other forms blank txtNr, and a Nothing order number changes neither.
        ' Non-familiar quotations pick their number fields by form group, falling back to
        ' iAutoIncrement in txtNrA.
        If cQuation.bFamiliar = True Then
            If cQuation.sOrderNr IsNot Nothing Then
                Select Case cQuation.iIDFormDetl
                    Case myDocEnum.cFormDetailSELLERESTIMATECLIENT
                        txtNr.Text = cQuation.sOrderNr
                        txtNrA.Text = cQuation.iAutoIncrement.ToString
                    Case Else
                        txtNr.Text = ""
                End Select
            End If
        Else
            If (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMACLIENT) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMAFAMILY) Then
                txtNr.Text = cQuation.sAutoNum.ToString
                txtNrA.Text = cQuation.sAutoIncrement.ToString
            ElseIf (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENT) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILY) Then
                txtNrA.Text = cQuation.sAutoNumQuot.ToString
                txtNrB.Text = cQuation.sOrderNr
            ElseIf (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENTCOMMESSA) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILYCOMMESSA) Then
                txtNrA.Text = cQuation.sOrderNr
            Else
                txtNrA.Text = cQuation.iAutoIncrement.ToString
            End If
        End If

        ' All three date fields take the print date. txtDt takes DocDate unless bFamiliar, which
        ' blanks it and hides lblDate.
        txtPrntDt.Text = cQuation.PrintDate
        txtMthDt.Text = cQuation.PrintDate
        txtMth.Text = cQuation.PrintDate
        If cQuation.bFamiliar = True Then
            txtDt.Text = ""
            lblDate.Visible = False
        Else
            txtDt.Text = cQuation.DocDate
        End If
        txtQuot.Visible = False
        ' Assigned for every quotation, so the address field always holds address, city and zip
        ' joined by cVar.sSp, whatever its visibility.
        txtCustomerAddress.Text = cQuation.sCustomerAddress & cVar.sSp & cQuation.sCustomerCity & cVar.sSp & cQuation.sCustomerZip

    End Sub

End Class
