' Fills the page footer's totals from the invoice detail form each time the footer is formatted,
' or clears them when the footer option comparison picks the blank branch. Amounts are either
' formatted from the form's totals or replaced by the form's hidden-amount text, depending on its
' show-amount box. Logo and signature images are read from disk on the first footer that needs
' them and kept in fields for later pages. A flag set on the first pass stops the margin shift
' from being added again on later pages.
Imports Support

Partial Public Class arReceiptForm6Layer
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each file is loaded once per report run and given to its picture on every page, as the
    ' detail format may have put another logo into picLogo.
    Private m_Logo As Image
    Private m_Signature As Image
    ''' <summary>
    ''' Set to True after the first footer shifts the controls and never reset in this class, so
    ''' every later footer keeps the already shifted positions.
    ''' </summary>
    Private m_MarginApplied As Boolean

#Region "PageFooter_Format"
    Private Sub OnPageFooterFormat(sender As Object, e As EventArgs) Handles PageFooter.Format
        Dim frmOwner As frmInvoiceDetail
        Dim frmMargin As frmSetMargin

        ' The footer option text is compared with an empty string, with the ignore-case flag and
        ' the expected result both read from resources; on that result every total and the amount
        ' text are blanked.
        If String.Compare(txtFooterOption.Text, "", ResourceReader.ReadInt32(222932) <> 0) = ResourceReader.ReadInt32(222936) Then
            frmOwner = My.Forms.frmInvoiceDetail
            txtSubTotal.Text = ""
            txtDiscount.Text = ""
            txtAfterDiscount.Text = ""
            txtSubTotal.Text = ""
            txtDiscount.Text = ""
            txtSpecialDiscount.Text = ""
            txtAfterDiscount.Text = ""
            txtVatAmount.Text = ""
            txtGrandTotal.Text = ""
            txtGrandTotalText.Text = ""
            frmOwner = InvoiceDetailFormHolder.Form
        Else
            frmOwner = My.Forms.frmInvoiceDetail
            If frmOwner.chkShowAmount.Checked Then
                txtSubTotal.Text = Format(CDbl(frmOwner.txtSubTotal.Text), StringTable2.GetString(9062))
                txtDiscount.Text = Format(CDbl(frmOwner.txtDISCOUNTAMOUNT.Text), StringTable2.GetString(9062))
                txtSpecialDiscount.Text = Format(CDbl(frmOwner.txtSpecialDiscount.Text), StringTable2.GetString(9062))
                ' This overwrites the discount set two lines above with the sum of normal and
                ' special discount, e.g. 50 + 20 = 70, and that combined figure is what the
                ' after-discount line below subtracts.
                txtDiscount.Text = Format(CDbl(frmOwner.txtDISCOUNTAMOUNT.Text) + CDbl(frmOwner.txtSpecialDiscount.Text), StringTable2.GetString(9062))
                txtVatAmount.Text = Format(CDbl(frmOwner.lblVATAMOUNT.Text), StringTable2.GetString(9062))
                If frmOwner.cboVatType.SelectedIndex = ResourceReader.ReadInt32(222940) Then
                    ' This reads back the formatted subtotal, discount and VAT texts, so it must run
                    ' after they are set and the format must stay parseable by CDbl. For this VAT
                    ' type, VAT is also taken out, e.g. 1070 - 0 - 70 = 1000.
                    txtAfterDiscount.Text = Format(CDbl(txtSubTotal.Text) - CDbl(txtDiscount.Text) - CDbl(txtVatAmount.Text), StringTable2.GetString(9062))
                Else
                    txtAfterDiscount.Text = Format(CDbl(txtSubTotal.Text) - CDbl(txtDiscount.Text), StringTable2.GetString(9062))
                End If
                txtGrandTotal.Text = Format(CDbl(frmOwner.txtGRANDTOTAL.Text), StringTable2.GetString(9062))
                ' The formatted grand total is parsed back with CDbl before conversion, so the
                ' number format must stay readable by CDbl here too.
                txtGrandTotalText.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(txtGrandTotal.Text)))
            Else
                ' With amounts hidden, each amount box shows the form's hidden-amount text
                ' unchanged, so nothing is parsed and no CDbl can fail on it.
                txtSubTotal.Text = frmOwner.txtHiddenAmount.Text
                txtDiscount.Text = frmOwner.txtHiddenAmount.Text
                txtSpecialDiscount.Text = frmOwner.txtHiddenAmount.Text
                txtVatAmount.Text = frmOwner.txtHiddenAmount.Text
                txtAfterDiscount.Text = frmOwner.txtHiddenAmount.Text
                txtGrandTotal.Text = frmOwner.txtHiddenAmount.Text
                txtGrandTotalText.Text = ""
            End If
            frmOwner = InvoiceDetailFormHolder.Form

            If RecordStore.Product.ShowLogo Then
                If IO.File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                    ' The file must exist before loading, since Image.FromFile throws on a missing
                    ' path; the cached image is reused even if the logo setting's file changes
                    ' later in the run.
                    If m_Logo Is Nothing Then m_Logo = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                    picLogo.Image = m_Logo
                    picLogo.Visible = ResourceReader.ReadInt32(222944) <> 0
                Else
                    picLogo.Visible = ResourceReader.ReadInt32(222948) <> 0
                End If
            Else
                picLogo.Visible = ResourceReader.ReadInt32(222952) <> 0
            End If

            If RecordStore.Product.ShowSignature Then
                If IO.File.Exists(DatabaseModule.MessageText & RecordStore.Product.SignatureFile) Then
                    ' Same pattern as the logo: loaded once on first need, then assigned to the
                    ' picture on each page.
                    If m_Signature Is Nothing Then m_Signature = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.SignatureFile)
                    picSignature.Image = m_Signature
                    picSignature.Visible = ResourceReader.ReadInt32(222956) <> 0
                Else
                    picSignature.Visible = ResourceReader.ReadInt32(222960) <> 0
                End If
            Else
                picSignature.Visible = ResourceReader.ReadInt32(222964) <> 0
            End If

            'Margin for laser print
            frmMargin = My.Forms.frmSetMargin
            ' The margin is added to the current Left once per report run.
            If Not m_MarginApplied Then
                ' Each control moves right by AppFlags.MarginLeft, e.g. a Left of 1.5 with a
                ' margin of 0.25 becomes 1.75; without the flag it would grow by 0.25 on every
                ' page.
                txtSubTotal.Left = CSng(txtSubTotal.Left + AppFlags.MarginLeft)
                txtDiscount.Left = CSng(txtDiscount.Left + AppFlags.MarginLeft)
                txtSpecialDiscount.Left = CSng(txtSpecialDiscount.Left + AppFlags.MarginLeft)
                txtAfterDiscount.Left = CSng(txtAfterDiscount.Left + AppFlags.MarginLeft)
                txtVatAmount.Left = CSng(txtVatAmount.Left + AppFlags.MarginLeft)
                txtGrandTotal.Left = CSng(txtGrandTotal.Left + AppFlags.MarginLeft)
                txtGrandTotalText.Left = CSng(txtGrandTotalText.Left + AppFlags.MarginLeft)
                picSignature.Left = CSng(picSignature.Left + AppFlags.MarginLeft)
                picLogo.Left = CSng(picLogo.Left + AppFlags.MarginLeft)
                m_MarginApplied = True
            End If
            frmMargin = SetMarginHolder.SetMarginForm
        End If
    End Sub
#End Region
End Class
