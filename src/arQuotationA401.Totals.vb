' Fills the quotation report's page footer each time it is formatted, copying totals, the
' remaining amount in words, the reference, the logo, the stamp, the date, the bank and signature
' blocks and the payment conditions from the open frmQuotationDetail form. Each amount is parsed
' from the form, formatted into a report field, and later parsed back from that field to compute
' the net amount. The logo image is cached in logoImage, so it is shared by every page of the run.
#Region "Imports"
Imports VB = Microsoft.VisualBasic
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support
#End Region

Partial Public Class arQuotationA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image

#Region "Methods"
    ''' <summary>
    ''' Runs once per footer format, so once per page. Each CDbl call throws if the form's amount
    ''' text is empty or not numeric.
    ''' </summary>
    Private Sub FillReportFields(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooterBand.Format
        Dim iTotalisation As Integer
        With frmQuotationDetail
            txtTotalHT.Text = Format(CDbl(.txtTotalHT.Text), StringTable2.GetString(9062))
            txtRemise.Text = Format(CDbl(.txtMontantRemise.Text), StringTable2.GetString(9062))
            ' Works from the report's already formatted text, so the result carries the rounding
            ' of the format. For example, total 1000 and discount 100 give 900.
            txtNetAPayer.Text = Format(CDbl(txtTotalHT.Text) - CDbl(txtRemise.Text), StringTable2.GetString(9062))
            lblRemise.Text = StringTable2.GetString(295484) & .txtTauxRemise.Text & StringTable2.GetString(10647)
            txtRemise.Text = Format(CDbl(.txtMontantRemise.Text), StringTable2.GetString(9062))
            txtAcompte.Text = Format(CDbl(.txtAcompte.Text), StringTable2.GetString(9062))
            ' Takes the deposit off as well. This replaces the net amount set above.
            txtNetAPayer.Text = Format(CDbl(txtTotalHT.Text) - CDbl(txtRemise.Text) - CDbl(txtAcompte.Text), StringTable2.GetString(9062))
            txtRetenue.Text = Format(CDbl(.txtMontantRetenue.Text), StringTable2.GetString(9062))
            ' Index 1 also subtracts the withheld amount. For example, 1000 − 100 − 200 − 50 gives
            ' 650, while any other index gives 700.
            If .cboTotalisation.SelectedIndex = 1 Then
                txtNetAPayer.Text = Format(CDbl(txtTotalHT.Text) - CDbl(txtRemise.Text) - CDbl(txtAcompte.Text) - CDbl(txtRetenue.Text), StringTable2.GetString(9062))
            Else
                txtNetAPayer.Text = Format(CDbl(txtTotalHT.Text) - CDbl(txtRemise.Text) - CDbl(txtAcompte.Text), StringTable2.GetString(9062))
            End If
            txtResteAPayer.Text = Format(CDbl(.txtResteAPayer.Text), StringTable2.GetString(9062))
            ' The amount in words comes from the formatted remaining amount, parsed and turned
            ' back into a string with the current culture.
            txtMontantLettres.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(txtResteAPayer.Text)))

            If .chkReference.Checked Then
                ' A table string is removed from the form's reference and the result is trimmed.
                ' Concatenating with "" keeps the result a String.
                txtReference.Text = "" & Trim(Replace(.txtReference.Text, StringTable2.GetString(232), ""))
            Else
                txtReference.Text = ""
            End If

            If RecordStore.Defaults.AfficherLogo Then
                If IO.File.Exists(DatabaseModule.MessageText & RecordStore.Defaults.FichierLogo) Then
                    ' The file is read only on the first page. Later pages reuse the cached image.
                    If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Defaults.FichierLogo)
                    picLogo.Image = logoImage
                    picLogo.Visible = ResourceReader.ReadInt32(171628) <> 0
                Else
                    picLogo.Visible = ResourceReader.ReadInt32(171632) <> 0
                End If
            Else
                picLogo.Visible = ResourceReader.ReadInt32(171636) <> 0
            End If

            If RecordStore.Defaults.AfficherTampon Then
                ' Tests whether the trimmed stamp text is empty, with a text or binary comparison
                ' chosen by a stored flag. The 1/0 result is then matched against a stored value.
                If If(StrComp(Trim(RecordStore.Defaults.TexteTampon), "", If(ResourceReader.ReadInt32(171640) <> 0, CompareMethod.Text, CompareMethod.Binary)) = ResourceReader.ReadInt32(171644), 1, 0) = ResourceReader.ReadInt32(171648) Then
                    lblTampon.Text = StringTable2.GetString(303845) & RecordStore.Defaults.TexteTampon & StringTable2.GetString(24774)
                    ' A new Font is created on every page, so the previous one is disposed to stop
                    ' fonts building up.
                    Dim oldTamponFont As Font = lblTampon.Font
                    lblTampon.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(171652))
                    If oldTamponFont IsNot Nothing Then oldTamponFont.Dispose()
                End If
            End If

            If RecordStore.Defaults.AfficherDate Then
                lblDate.Text = Format(.dtpDate.Value, StringTable2.GetString(22572))
                Dim oldDateFont As Font = lblDate.Font
                lblDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(171656))
                If oldDateFont IsNot Nothing Then oldDateFont.Dispose()
            End If

            ' When the checkbox state, taken as 1 or 0, equals the stored value, the six bank
            ' controls take stored visibilities. Otherwise they keep their current state.
            If If(.chkBanque.Checked, 1, 0) = ResourceReader.ReadInt32(171660) Then
                lblBanque.Visible = ResourceReader.ReadInt32(171664) <> 0
                txtBanque.Visible = ResourceReader.ReadInt32(171668) <> 0
                lblRib.Visible = ResourceReader.ReadInt32(171672) <> 0
                txtRib.Visible = ResourceReader.ReadInt32(171676) <> 0
                lblIban.Visible = ResourceReader.ReadInt32(171680) <> 0
                txtIban.Visible = ResourceReader.ReadInt32(171684) <> 0
            End If

            If If(.chkSignature.Checked, 1, 0) = ResourceReader.ReadInt32(171688) Then
                lblSignatureClient.Visible = ResourceReader.ReadInt32(171692) <> 0
                boxSignatureClient.Visible = ResourceReader.ReadInt32(171696) <> 0
                lblSignatureSociete.Visible = ResourceReader.ReadInt32(171700) <> 0
                boxSignatureSociete.Visible = ResourceReader.ReadInt32(171704) <> 0
                lblBonPourAccord.Visible = ResourceReader.ReadInt32(171708) <> 0
                lblDateAccord.Visible = ResourceReader.ReadInt32(171712) <> 0
            End If
        End With

        ' The conditions prefix depends on the totalisation index, and the delay from the form is
        ' inserted before the closing string.
        iTotalisation = frmQuotationDetail.cboTotalisation.SelectedIndex
        If iTotalisation = ResourceReader.ReadInt32(171716) Then
            lblConditions.Text = StringTable2.GetString(323279) & frmQuotationDetail.txtDelai.Text & StringTable2.GetString(10647)
        Else
            lblConditions.Text = StringTable2.GetString(295544) & frmQuotationDetail.txtDelai.Text & StringTable2.GetString(10647)
        End If
    End Sub

#End Region
End Class
