Imports System.IO
Imports DataDynamics.ActiveReports
Imports Support

Partial Public Class arReceiptNormal3
    Inherits ActiveReport

    ' The logo file, read once per report run and shown on every page.
    Private oLogo As System.Drawing.Image

    ''' <summary>
    ''' Runs on every format of the page header and branches on whether txtReceiptNo is empty. A
    ''' filled receipt takes amounts and remarks from frmInvoiceDetail and logo, caption and
    ''' payment-date settings from RecordStore.Product, while oLogo carries the loaded image from
    ''' one format to the next.
    ''' </summary>
    Private Sub OnPageHeaderFormat(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeaderBand.Format

        ' Blank receipt: only the amount and remark fields are cleared. Logo, caption and payment
        ' date keep whatever they already hold.
        If Me.txtReceiptNo.Text = "" Then

            Dim oFrm As frmInvoiceDetail = My.Forms.frmInvoiceDetail

            Me.txtTotalAmount.Text = ""
            Me.txtDiscount.Text = ""
            Me.txtBalance.Text = ""
            Me.txtTotalAmount.Text = ""
            Me.txtDiscount.Text = ""
            Me.txtDeposit.Text = ""
            Me.txtBalance.Text = ""
            Me.txtInsurance.Text = ""
            Me.txtAmountPaid.Text = ""
            Me.txtAmountInWords.Text = ""
            Me.txtRemarks.Text = ""

            oFrm = Nothing

        Else

            Dim oFrm As frmInvoiceDetail = My.Forms.frmInvoiceDetail

            If oFrm.chkShowAmounts.Checked Then

                ' Val reads an amount box left empty on the form as zero.
                Me.txtTotalAmount.Text = Format(CDbl(oFrm.txtTotalAmount.Text), StringTable2.GetString(9062))
                ' The total above goes through CDbl, which throws on empty or non-numeric text, so
                ' only these three boxes may be left blank on the form.
                Me.txtDiscount.Text = Format(Val(oFrm.txtDiscount.Text), StringTable2.GetString(9062))
                Me.txtDeposit.Text = Format(Val(oFrm.txtDeposit.Text), StringTable2.GetString(9062))
                Me.txtInsurance.Text = Format(Val(oFrm.txtInsurance.Text), StringTable2.GetString(9062))

                ' The index read here picks whether insurance is also subtracted. For example,
                ' total 1000, discount 100, deposit 200 and insurance 50 give 650 in this branch
                ' and 700 in the other.
                If oFrm.cboBalanceMode.SelectedIndex = ResourceReader.ReadInt32(233732) Then
                    ' The balance parses the report texts just set, not the form boxes, so it must
                    ' follow those assignments and the format string must produce text that CDbl
                    ' can read back.
                    Me.txtBalance.Text = Format(CDbl(oFrm.txtTotalAmount.Text) - CDbl(Me.txtDiscount.Text) - CDbl(Me.txtDeposit.Text) - CDbl(Me.txtInsurance.Text), StringTable2.GetString(9062))
                Else
                    Me.txtBalance.Text = Format(CDbl(oFrm.txtTotalAmount.Text) - CDbl(Me.txtDiscount.Text) - CDbl(Me.txtDeposit.Text), StringTable2.GetString(9062))
                End If

                ' Only the paid amount comes from _signMoneyTextBox. It is not derived from the
                ' balance, so the two can differ.
                Me.txtAmountPaid.Text = Format(Val(oFrm._signMoneyTextBox.Text), StringTable2.GetString(9062))
                ' The words come from the formatted paid amount, so they follow the value as
                ' printed.
                Me.txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(Me.txtAmountPaid.Text)))

            Else

                ' With amounts hidden, every amount field shows the form's placeholder text and no
                ' words are printed.
                Me.txtTotalAmount.Text = oFrm.txtAmountPlaceholder.Text
                Me.txtDiscount.Text = oFrm.txtAmountPlaceholder.Text
                Me.txtDeposit.Text = oFrm.txtAmountPlaceholder.Text
                Me.txtInsurance.Text = oFrm.txtAmountPlaceholder.Text
                Me.txtBalance.Text = oFrm.txtAmountPlaceholder.Text
                Me.txtAmountPaid.Text = oFrm.txtAmountPlaceholder.Text
                Me.txtAmountInWords.Text = ""

            End If

            ' When the box is checked, the remark text is joined with a StringTable2 suffix and
            ' trimmed. When it is unchecked, the field is cleared.
            If oFrm.chkShowRemarks.Checked Then
                Me.txtRemarks.Text = "" & (oFrm.txtRemarks.Text & StringTable2.GetString(232) & "").Trim()
            Else
                Me.txtRemarks.Text = ""
            End If

            If RecordStore.Product.ShowLogo Then
                If File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFileName) Then
                    ' The first format loads the image from the file. A file that exists but
                    ' is not a valid image still throws.
                    If oLogo Is Nothing Then
                        ' Image.FromFile keeps the file locked for as long as that image lives.
                        ' Copying it into a new Bitmap and disposing the loaded one releases the
                        ' file, while oLogo keeps the pixels.
                        Using oLoadedLogo As System.Drawing.Image = System.Drawing.Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFileName)
                            oLogo = New System.Drawing.Bitmap(oLoadedLogo)
                        End Using
                    End If
                    ' Later formats reuse the cached oLogo, so the file is read at most once per
                    ' report instance.
                    Me.picLogo.Image = oLogo
                    Me.picLogo.Visible = True
                Else
                    Me.picLogo.Visible = False
                End If
            Else
                Me.picLogo.Visible = False
            End If

            If RecordStore.Product.ShowCaption Then
                Me.lblCaption.Text = StringTable2.GetString(303845) & RecordStore.Product.CaptionText & StringTable2.GetString(24774)
                ' The old font is captured before replacement and disposed only after the new font
                ' is assigned, so repeated formats do not pile up undisposed fonts.
                Dim oldCaptionFont As System.Drawing.Font = Me.lblCaption.Font
                Me.lblCaption.Font = New System.Drawing.Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(233748))
                If oldCaptionFont IsNot Nothing Then oldCaptionFont.Dispose()
            End If

            ' Both the product setting and the form checkbox must be true. Otherwise
            ' lblPaymentDate keeps its previous text and font.
            If RecordStore.Product.ShowPaymentDate Then
                If My.Forms.frmInvoiceDetail.chkShowPaymentDate.Checked Then
                    Me.lblPaymentDate.Text = Format(My.Forms.frmInvoiceDetail.dtpPaymentDate.Value, StringTable2.GetString(22572))
                    Dim oldPaymentDateFont As System.Drawing.Font = Me.lblPaymentDate.Font
                    Me.lblPaymentDate.Font = New System.Drawing.Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(233752))
                    If oldPaymentDateFont IsNot Nothing Then oldPaymentDateFont.Dispose()
                End If
            End If

            oFrm = Nothing

        End If

    End Sub

End Class
