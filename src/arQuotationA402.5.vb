Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports DevComponents.DotNetBar
Imports Support

Partial Public Class arQuotationA402
    Inherits ActiveReport

    Private Sub PopulateQuotationFields(sender As Object, e As EventArgs) Handles PageHeaderSection.Format
        Dim sNotification As String
        Dim sNotification2 As String
        Dim cQuation As frmQuotationDetail = ReportContext.ActiveDocument.QuotationDetail

        ' When ShowTaxId is set, the raw value is shown. Otherwise the resource caption and a space
        ' come first. A gcsNOTARA subject shows the registration number in place of the tax number.
        If RecordStore.Product.ShowTaxId = True Then
            If cQuation.txtSubject.Text <> gcsNOTARA Then
                txtENTFISCID.Text = RecordStore.Product.TaxNumber
            Else
                ' If ShowRegNo is false here, txtENTFISCID keeps whatever text it already had.
                If RecordStore.Product.ShowRegNo = True Then
                    txtENTFISCID.Text = RecordStore.Product.RegistrationNo
                End If
                txtVATAdd.Text = RecordStore.Product.TaxDetails
            End If
        Else
            If cQuation.txtSubject.Text = gcsNOTARA Then
                If RecordStore.Product.ShowRegNo = True Then
                    txtENTFISCID.Text = My.Resources.Proposal_ENFISCID & " " & RecordStore.Product.RegistrationNo
                Else
                    txtENTFISCID.Text = My.Resources.Proposal_ENFISCID & " " & My.Resources.Proposal_prs_41
                End If
            Else
                txtENTFISCID.Text = My.Resources.Proposal_ENFISCID & " " & RecordStore.Product.TaxNumber
            End If
        End If

        ' Only languages 0 and 1 are handled, so any other value leaves phone, fax and address as
        ' they already were. After the address, the parts are joined with no separators, and the
        ' phone number ends the address text.
        Select Case cQuation.iLanguage
            Case 0
                txtEntTel.Text = String.Format("{0} {1}", RecordStore.Product.PhonePrefix, RecordStore.Product.Phone)
                txtEntFax.Text = String.Format("{0} {1}", RecordStore.Product.PhonePrefix, RecordStore.Product.Fax)
                txtAddress.Text = String.Format("{0} {1}{2}{3}{4}{5}{6}", RecordStore.Product.Address, RecordStore.Product.City, RecordStore.Product.PostalCode, RecordStore.Product.CityPreposition, RecordStore.Product.Country, RecordStore.Product.PhonePrefix, RecordStore.Product.Phone)
            Case 1
                txtEntTel.Text = String.Format("{0} {1}", RecordStore.Product.PhonePrefix, RecordStore.Product.PhoneEnglish)
                txtEntFax.Text = String.Format("{0} {1}", RecordStore.Product.PhonePrefix, RecordStore.Product.FaxEnglish)
                txtAddress.Text = String.Format("{0} {1}{2}{3}{4}{5}{6}", RecordStore.Product.AddressEnglish, RecordStore.Product.CityEnglish, RecordStore.Product.PostalCode, RecordStore.Product.CityPrepositionEnglish, RecordStore.Product.CountryEnglish, RecordStore.Product.PhonePrefix, RecordStore.Product.PhoneEnglish)
        End Select
        txtEntEMail.Text = RecordStore.Product.Email & RecordStore.Product.CertifiedEmail
        txtEntWebSite.Text = RecordStore.Product.Website

        sNotification2 = String.Empty
        If (RecordStore.Defaults.PrintNotification = True) Then
            ' When both notes are present they are joined through SharedHolder138 with gcsSpace2 and gcsDash.
            ' Otherwise whichever one is non-empty is used, and the result stays empty when
            ' printing is switched off.
            If (Not String.IsNullOrEmpty(RecordStore.Product.Notes)) And (Not String.IsNullOrEmpty(RecordStore.Product.Notes2)) Then
                sNotification2 = SharedHolder138.Invoke(gcsSpace2, RecordStore.Product.Notes, gcsDash, RecordStore.Product.Notes2)
            ElseIf (Not String.IsNullOrEmpty(RecordStore.Product.Notes)) Then
                sNotification2 = RecordStore.Product.Notes
            ElseIf (Not String.IsNullOrEmpty(RecordStore.Product.Notes2)) Then
                sNotification2 = RecordStore.Product.Notes2
            End If
        End If

        sNotification = String.Empty
        If (RecordStore.Defaults.PrintAdditionalNotification = True) Then
            If (Not String.IsNullOrEmpty(RecordStore.Product.NotificationLine1)) And (Not String.IsNullOrEmpty(RecordStore.Product.NotificationLine2)) Then
                sNotification = SharedHolder138.Invoke(gcsSpace2, RecordStore.Product.NotificationLine1, gcsDash, RecordStore.Product.NotificationLine2)
            ElseIf (Not String.IsNullOrEmpty(RecordStore.Product.NotificationLine1)) Then
                sNotification = RecordStore.Product.NotificationLine1
            ElseIf (Not String.IsNullOrEmpty(RecordStore.Product.NotificationLine2)) Then
                sNotification = RecordStore.Product.NotificationLine2
            End If
        End If

        ' The additional notification follows the company's Notes after two line breaks. When there is
        ' none, the field shows Notes alone.
        If (sNotification <> String.Empty) Then
            sNotification = vbCrLf & vbCrLf & sNotification
            txtEntNoteFirstLine.Text = String.Format("{0}{1}", RecordStore.Product.Notes, sNotification)
        Else
            txtEntNoteFirstLine.Text = String.Format("{0}", RecordStore.Product.Notes)
        End If

        ' The logo is hidden by default and appears only on familiar documents that have a logo
        ' path. The image itself comes from LogoImageHolder, not from that path.
        txtLogo.Visible = False
        If cQuation.bFamiliar Then
            If (Not String.IsNullOrEmpty(RecordStore.Product.LogoFile)) Then
                txtLogo.Visible = True
                txtLogo.Image = LogoImageHolder.LogoImage
            End If
        End If

        ' The quotation print defaults, read by the estimate-note and default-note checks below.
        Dim frmDocDetail = RecordStore.Defaults

        If cQuation.bFamiliar = True Then
            lblCustomerCode.Visible = False
            txtCustomerCode.Visible = False
            lblCustomerName.Visible = False
            txtCustomerName.Visible = False
            lblPIVACF.Visible = False
            txtCustomerVatNum.Visible = False
            lblCustomerAddress.Visible = False
            ' This text is set even though the field is hidden, and it is set again
            ' unconditionally at the end.
            txtCustomerAddress.Text = cQuation.txtAddress.Text & " " & cQuation.txtCity.Text & " " & cQuation.txtPostal.Text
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

        ' Only proforma forms show lblNote. Estimate forms show the title only when
        ' bPrintEstimationNote is set, and commessa estimates show the subject label in place of
        ' the note text. All other forms hide all four labels.
        If (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMACLIENT) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMAFAMILY) Then
            lblNote.Visible = True
            lblNoteTitle.Visible = False
            lblNoteTextSubject.Visible = False
            lblNoteTextNote.Visible = False
        ElseIf (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILY) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENT) Then
            lblNote.Visible = False
            If frmDocDetail.PrintEstimationNote Then
                lblNoteTitle.Visible = True
            Else
                lblNoteTitle.Visible = False
            End If
            lblNoteTextSubject.Visible = False
            lblNoteTextNote.Visible = True
        ElseIf (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENTCOMMESSA) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILYCOMMESSA) Then
            lblNote.Visible = False
            If frmDocDetail.PrintEstimationNote Then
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

        Dim sNoteEst As String = String.Empty
        If (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENTCOMMESSA) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILYCOMMESSA) Then
            ' Four cases for sNote3 and sNote4. For example, sNote3 set and sNote4 equal to
            ' gcsNULL gives sNote2, then gcsDash, then sNote3. Commessa estimates use
            ' gcsPRN_NAME_IDEN, and plain estimates use gcsPRN_NAME.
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

        If (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENTCOMMESSA) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILYCOMMESSA) Then
            ' This reads whatever text lblNoteTextSubject already holds, because this method never
            ' assigns it.
            txtQuotationSubject.Text = String.Format("{0}{1}{2}", gcsPRN_ESTIMATE_LAVORATIONE_OGGETTO, paramsAutoInc(AutoIncType.cESTIMATE).sTitle, lblNoteTextSubject.Text)
        ElseIf (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILY) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENT) Then
            txtQuotationSubject.Text = String.Format("{0}{1}{2}", gcsPRN_ESTIMATE_PRESTAZIONE_OGGETTO, paramsAutoInc(AutoIncType.cESTIMATE).sTitle, lblNoteTextSubject.Text)
        End If

        ' Later blocks overwrite lblNote.Text for proforma and corrective-invoice forms, so this
        ' default must stay before them.
        If (cQuation.txtSubject.Text <> gcsNOTAACCR) AndAlso (cQuation.txtSubject.Text <> gcsNOTADEBT) Then
            ' The form's default note applies only when automatic printing is on and the default
            ' is not gcsNULL.
            If (frmDocDetail.PrintNoteAuto = True) AndAlso (frmDocDetail.NotePrintDefault <> gcsNULL) Then
                lblNote.Text = frmDocDetail.NotePrintDefault
            Else
                lblNote.Text = cQuation.txtRemark.Text
            End If
        End If

        If (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMACLIENT) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMAFAMILY) Then
            ' When an order number exists, sNote1 is appended after two line breaks.
            If cQuation.cmbOrderNo.Text <> gcsNULL Then
                lblNote.Text = cQuation.txtRemark.Text & vbCrLf & vbCrLf & cQuation.sNote1
            Else
                lblNote.Text = cQuation.txtRemark.Text
            End If
        End If
        If (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERCORRECTIVEINVOICECLIENT) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERCORRECTIVEINVOICEFAMILY) Then
            lblNote.Text = cQuation.txtRemark.Text
        End If

        ' For forms other than the estimate ones sNoteEst stays empty, so this label then shows
        ' only sNote1.
        lblNoteTextNote.Text = cQuation.sNote1 & sNoteEst

        txtAutoCheck.Text = cQuation.cboDocumentType.Text

        ' The title is read again after incrementTypeTitleParameters so that the refreshed value
        ' is printed. Commessa estimates keep the title read just above and are not incremented.
        If (cQuation.iIDFormDetl <> myDocEnum.cFormDetailSELLERESTIMATECLIENTCOMMESSA) AndAlso (cQuation.iIDFormDetl <> myDocEnum.cFormDetailSELLERESTIMATEFAMILYCOMMESSA) Then
            incrementTypeTitleParameters()
            txtAutoCheck.Text = cQuation.cboDocumentType.Text
        End If

        ' Familiar documents clear the auto-check text, and both branches use the same main title.
        If cQuation.bFamiliar = True Then
            txtAutoCheck.Text = ""
            txtMainTItle.Text = cQuation.cboDocumentType.Text
        Else
            txtMainTItle.Text = cQuation.cboDocumentType.Text
        End If

        txtCustomerName.Text = cQuation.txtCustomerName.Text
        txtCustomerVatNum.Text = cQuation.txtCustomerTaxId.Text
        txtCustomerCode.Text = cQuation.txtCustomerId.Text
        ' For familiar documents the number is filled only when the order number is not Nothing. Only the
        ' client estimate gets values, and every other form clears txtNr.
        If cQuation.bFamiliar = True Then
            If cQuation.cmbOrderNo.Text IsNot Nothing Then
                Select Case cQuation.iIDFormDetl
                    Case myDocEnum.cFormDetailSELLERESTIMATECLIENT
                        txtNr.Text = cQuation.cmbOrderNo.Text
                        txtNrA.Text = cQuation.txtQuotationId.Text
                    Case Else
                        txtNr.Text = ""
                End Select
            End If
        Else
            If (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMACLIENT) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailPUSELLERPROFORMAFAMILY) Then
                txtNr.Text = cQuation.txtQuotationId.Text
                txtNrA.Text = cQuation.txtQuotationId.Text
            ElseIf (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENT) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILY) Then
                txtNrA.Text = cQuation.txtQuotationId.Text
                txtNrB.Text = cQuation.cmbOrderNo.Text
            ElseIf (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATECLIENTCOMMESSA) OrElse (cQuation.iIDFormDetl = myDocEnum.cFormDetailSELLERESTIMATEFAMILYCOMMESSA) Then
                txtNrA.Text = cQuation.cmbOrderNo.Text
            Else
                txtNrA.Text = cQuation.txtQuotationId.Text
            End If
        End If

        ' All three date fields show the same print date.
        txtPrntDt.Text = CStr(Today)
        txtMthDt.Text = CStr(Today)
        txtMth.Text = CStr(Today)
        ' Familiar documents print no document date and hide its label.
        If cQuation.bFamiliar = True Then
            txtDt.Text = ""
            lblDate.Visible = False
        Else
            txtDt.Text = cQuation.dtpDateQuotation.Text
        End If
        txtQuot.Visible = False
        txtCustomerAddress.Text = cQuation.txtAddress.Text & " " & cQuation.txtCity.Text & " " & cQuation.txtPostal.Text

    End Sub

End Class
