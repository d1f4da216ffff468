' Fills the receipt's detail section each time it is formatted, copying amounts and the note from
' frmInvoiceDetail into this report's text boxes. When no invoice number is set, every field is
' blanked instead. RecordStore.Product settings decide whether the logo and signature images are
' shown. The shared fieldsPlaced flag ties two steps together: images load and fields shift down
' by AppFlags.TopOffset only in the first pass that has an invoice number, and later passes only
' change visibility.
Option Compare Text

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptForm5Layer
    Inherits ActiveReport

    ' Set by the first detail format, which loads the images and shifts the fields once.
    Private fieldsPlaced As Boolean

#Region "Set Fields On Page Header"


    Private Sub FormatDetail(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' With no invoice number the fields are cleared, but the images and positions are left as
        ' they are and fieldsPlaced stays False.
        If txtInvoiceNo.Text = "" Then
            With frmInvoiceDetail
                txtSubTotal.Text = ""
                txtDiscount.Text = ""
                txtNetAmount.Text = ""
                txtSubTotal.Text = ""
                txtDiscount.Text = ""
                txtSpecialDiscount.Text = ""
                txtNetAmount.Text = ""
                txtVat.Text = ""
                txtGrandTotal.Text = ""
                txtGrandTotalLocal.Text = ""
                txtNote.Text = ""
            End With
        Else
            With frmInvoiceDetail
                If .chkShowAmounts.Checked Then
                    txtSubTotal.Text = Format(CDbl(.txtSubTotal.Text), StringTable2.GetString(9062))
                    ' The discount box first gets the ordinary discount, then the next line but
                    ' one sets it to ordinary plus special, for example 100 + 20 shown as 120.
                    txtDiscount.Text = Format(CDbl(.txtDiscountAmount.Text), StringTable2.GetString(9062))
                    txtSpecialDiscount.Text = Format(CDbl(.txtSpecialDiscount.Text), StringTable2.GetString(9062))
                    txtDiscount.Text = Format(CDbl(.txtDiscountAmount.Text) + CDbl(.txtSpecialDiscount.Text), StringTable2.GetString(9062))
                    txtVat.Text = Format(CDbl(.txtVatAmount.Text), StringTable2.GetString(9062))
                    ' Net amount is worked out from this report's own formatted text, so the
                    ' format pattern must give text that CDbl can read back. With subtotal 1000,
                    ' discount 120 and VAT 70, the matching VAT type gives 810, and any other
                    ' gives 880.
                    If .cboVatType.SelectedIndex = ResourceReader.ReadInt32(221436) Then
                        txtNetAmount.Text = Format(CDbl(txtSubTotal.Text) - CDbl(txtDiscount.Text) - CDbl(txtVat.Text), StringTable2.GetString(9062))
                    Else
                        txtNetAmount.Text = Format(CDbl(txtSubTotal.Text) - CDbl(txtDiscount.Text), StringTable2.GetString(9062))
                    End If
                    txtGrandTotal.Text = Format(CDbl(.txtGrandTotal.Text), StringTable2.GetString(9062))
                    ' The local grand total is built from the plain number string of the displayed
                    ' grand total, not from its formatted text.
                    txtGrandTotalLocal.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(txtGrandTotal.Text)))
                Else
                    ' With amounts hidden, each amount shows the form's placeholder text and the
                    ' local total stays blank.
                    txtSubTotal.Text = .txtEmptyAmount.Text
                    txtDiscount.Text = .txtEmptyAmount.Text
                    txtSpecialDiscount.Text = .txtEmptyAmount.Text
                    txtVat.Text = .txtEmptyAmount.Text
                    txtNetAmount.Text = .txtEmptyAmount.Text
                    txtGrandTotal.Text = .txtEmptyAmount.Text
                    txtGrandTotalLocal.Text = ""
                End If
                If .chkShowNote.Checked Then
                    ' Prefixing "" makes the result a String even if the trimmed note is Nothing.
                    txtNote.Text = "" & Trim(.txtNote.Text).Replace(StringTable2.GetString(232), "")
                Else
                    txtNote.Text = ""
                End If
            End With

            If RecordStore.Product.ShowLogo Then
                ' The file path is DatabaseModule.MessageText followed by the product's file name.
                ' A missing file hides the picture rather than failing.
                If IO.File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                    If Not fieldsPlaced Then
                        ' The file image is copied into a new Bitmap and then disposed, so the
                        ' report keeps only the copy and the file is not held open.
                        Using img As Image = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                            picLogo.Image = New Bitmap(img)
                        End Using
                    End If
                    picLogo.Visible = True
                Else
                    picLogo.Visible = False
                End If
            Else
                picLogo.Visible = False
            End If

            If RecordStore.Product.ShowSignature Then
                If IO.File.Exists(DatabaseModule.MessageText & RecordStore.Product.SignatureFile) Then
                    ' As with the logo, the image from the first pass is kept; later passes only
                    ' set visibility.
                    If Not fieldsPlaced Then
                        Using img As Image = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.SignatureFile)
                            picSignature.Image = New Bitmap(img)
                        End Using
                    End If
                    picSignature.Visible = True
                Else
                    picSignature.Visible = False
                End If
            Else
                picSignature.Visible = False
            End If

            With frmSetMargin
                ' Each Top grows from its current value, so the shift is applied only on the
                ' first run of this handler.
                If Not fieldsPlaced Then
                    txtSubTotal.Top = txtSubTotal.Top + AppFlags.TopOffset
                    txtDiscount.Top = txtDiscount.Top + AppFlags.TopOffset
                    txtNetAmount.Top = txtNetAmount.Top + AppFlags.TopOffset
                    txtVat.Top = txtVat.Top + AppFlags.TopOffset
                    txtGrandTotal.Top = txtGrandTotal.Top + AppFlags.TopOffset
                    txtGrandTotalLocal.Top = txtGrandTotalLocal.Top + AppFlags.TopOffset
                    txtNote.Top = txtNote.Top + AppFlags.TopOffset
                    picSignature.Top = picSignature.Top + AppFlags.TopOffset
                    picLogo.Top = picLogo.Top + AppFlags.TopOffset
                    ' Set only after both images have loaded, so the loading and the shift happen
                    ' in the same pass.
                    fieldsPlaced = True
                End If
            End With
        End If
    End Sub


#End Region


End Class
