' Fills in the receipt's page footer each time it is formatted, using the invoice-detail form's
' controls and the product settings in RecordStore.Product. When the report's bill number field is
' empty, the amount, remark and footer fields are cleared. Otherwise it copies formatted amounts,
' derives the balance, and sets the remarks, logo, signature, notes and date. In both cases the
' title, receipt number and stub receipt number labels are then set. The logo and signature images
' are cached in fields, so they last across repeated footer formats of the same report instance.
Imports Support

Partial Public Class arReceiptA406
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Loaded from disk on first use and then reused. A later change to the product's logo path has
    ''' no effect on this instance.
    ''' </summary>
    Private logoImage As Image
    Private signatureImage As Image

    Private Sub OnPageFooterFormat(sender As Object, e As System.EventArgs) Handles PageFooter1.Format
        Dim receiptType As Integer
        ' An empty bill number skips every CDbl parse below, so blank form fields are never
        ' converted to numbers here.
        If Me.txtBillNo.Text = "" Then
            With ReportContext.ActiveDocument.InvoiceDetail
                Me.txtBillAmount.Text = ""
                Me.txtPaidBefore.Text = ""
                Me.txtBalance.Text = ""
                Me.txtBillAmount.Text = ""
                Me.txtPaidBefore.Text = ""
                Me.txtAdjustment.Text = ""
                Me.txtBalance.Text = ""
                Me.txtReturnAmount.Text = ""
                Me.txtReceivedAmount.Text = ""
                Me.txtAmountText.Text = ""
                Me.txtFooter.Text = ""
                Me.txtRemarks.Text = ""
            End With
        Else
            With ReportContext.ActiveDocument.InvoiceDetail
                If .chkBillDetails.Checked Then
                    ' CDbl raises an exception on text it cannot parse, which ends this handler
                    ' before the remaining fields are set.
                    Me.txtBillAmount.Text = Format(CDbl(.txtBillAmount.Text), StringTable2.GetString(9062))
                    Me.txtPaidBefore.Text = Format(CDbl(.txtPreviousPaid.Text), StringTable2.GetString(9062))
                    Me.lblBillNo.Text = StringTable2.GetString(295484) & .txtBillNumber.Text & StringTable2.GetString(10647)
                    Me.txtAdjustment.Text = Format(CDbl(.txtAdjustment.Text), StringTable2.GetString(9062))
                    Me.txtReturnAmount.Text = Format(CDbl(.txtReturns.Text), StringTable2.GetString(9062))
                    If .cboReceiptType.SelectedIndex = ResourceReader.ReadInt32(204620) Then
                        ' Reads back the footer fields formatted just above, so those assignments
                        ' must run first. Example: bill 1000, paid 200, adjustment 50, returns 100
                        ' gives 650 for the matching receipt type and 750 otherwise, because
                        ' returns are subtracted only in this branch.
                        Me.txtBalance.Text = Format(CDbl(.txtBillAmount.Text) - CDbl(Me.txtPaidBefore.Text) - CDbl(Me.txtAdjustment.Text) - CDbl(Me.txtReturnAmount.Text), StringTable2.GetString(9062))
                    Else
                        Me.txtBalance.Text = Format(CDbl(.txtBillAmount.Text) - CDbl(Me.txtPaidBefore.Text) - CDbl(Me.txtAdjustment.Text), StringTable2.GetString(9062))
                    End If
                    Me.txtReceivedAmount.Text = Format(CDbl(.txtReceivedAmount.Text), StringTable2.GetString(9062))
                    ' Converting through CDbl and CStr drops the display formatting before the
                    ' received amount is passed to ConvertCharacterSet.
                    Me.txtAmountText.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(Me.txtReceivedAmount.Text)))
                Else
                    ' With bill details unchecked, the amount fields show the form's placeholder
                    ' text, while the bill number label is still built as in the other branch.
                    Me.txtBillAmount.Text = .txtBlank.Text
                    Me.txtPaidBefore.Text = .txtBlank.Text
                    Me.lblBillNo.Text = StringTable2.GetString(295484) & .txtBillNumber.Text & StringTable2.GetString(10647)
                    Me.txtAdjustment.Text = .txtBlank.Text
                    Me.txtReturnAmount.Text = .txtBlank.Text
                    Me.txtBalance.Text = .txtBlank.Text
                    Me.txtReceivedAmount.Text = .txtBlank.Text
                    Me.txtAmountText.Text = ""
                End If
                If .chkRemarks.Checked Then
                    ' Concatenating with "" gives an empty string when the remark text is Nothing.
                    Me.txtRemarks.Text = "" & Trim(Replace(._remarkTextBox.Text, StringTable2.GetString(232), ""))
                Else
                    Me.txtRemarks.Text = ""
                End If
                If RecordStore.Product.ShowLogo Then
                    If IO.File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                        ' Image.FromFile keeps the file open while the image exists. Loading only
                        ' once avoids opening it again on each footer format.
                        If logoImage Is Nothing Then
                            logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                        End If
                        Me.picLogo.Image = logoImage
                        ' Visibility comes from a stored integer, and any nonzero value shows the
                        ' picture.
                        Me.picLogo.Visible = ResourceReader.ReadInt32(204624) <> 0
                    Else
                        Me.picLogo.Visible = ResourceReader.ReadInt32(204628) <> 0
                    End If
                Else
                    Me.picLogo.Visible = ResourceReader.ReadInt32(204632) <> 0
                End If
                If RecordStore.Product.ShowSignature Then
                    If IO.File.Exists(DatabaseModule.MessageText & RecordStore.Product.SignatureFile) Then
                        If signatureImage Is Nothing Then
                            signatureImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.SignatureFile)
                        End If
                        Me.picSignature.Image = signatureImage
                        Me.picSignature.Visible = ResourceReader.ReadInt32(204636) <> 0
                    Else
                        Me.picSignature.Visible = ResourceReader.ReadInt32(204640) <> 0
                    End If
                Else
                    Me.picSignature.Visible = ResourceReader.ReadInt32(204644) <> 0
                End If
                If RecordStore.Product.ShowTopNote Then
                    ' The top note is skipped when it is blank after trimming, which leaves the
                    ' label's existing text and font in place.
                    If Not (Trim(RecordStore.Product.TopNote) = "") Then
                        Me.lblTopNote.Text = StringTable2.GetString(303845) & RecordStore.Product.TopNote & StringTable2.GetString(24774)
                        ' The old font is captured before it is replaced and disposed only after
                        ' the label holds the new one. Disposing it earlier would leave the label
                        ' pointing at a disposed font.
                        Dim oldTopNoteFont As Font = Me.lblTopNote.Font
                        Me.lblTopNote.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(204660))
                        If oldTopNoteFont IsNot Nothing Then oldTopNoteFont.Dispose()
                    End If
                End If
                If RecordStore.Product.ShowBottomNote Then
                    ' Unlike the top note, the bottom note is set even when it is blank.
                    Me.lblBottomNote.Text = StringTable2.GetString(303845) & RecordStore.Product.BottomNote & StringTable2.GetString(24774)
                    Dim oldBottomNoteFont As Font = Me.lblBottomNote.Font
                    Me.lblBottomNote.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(204664))
                    If oldBottomNoteFont IsNot Nothing Then oldBottomNoteFont.Dispose()
                End If
                If RecordStore.Product.ShowDate Then
                    ' The date is written only when both the product setting and the form's
                    ' checkbox allow it. Otherwise the label keeps whatever it already had.
                    If My.Forms.frmInvoiceDetail.chkDate.Checked Then
                        Me.lblDate.Text = Format(My.Forms.frmInvoiceDetail.dtpDate.Value, StringTable2.GetString(22572))
                        Dim oldDateFont As Font = Me.lblDate.Font
                        Me.lblDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(204668))
                        If oldDateFont IsNot Nothing Then oldDateFont.Dispose()
                    End If
                End If
            End With
        End If
        Me.lblTitle.Text = "" & RecordStore.Product.ReceiptTitle
        ' The receipt type is read from the form on every format and chooses which prefix the
        ' receipt number label gets.
        receiptType = My.Forms.frmInvoiceDetail.cboReceiptType.SelectedIndex
        If receiptType = ResourceReader.ReadInt32(204672) Then
            Me.lblReceiptNo.Text = StringTable2.GetString(323279) & My.Forms.frmInvoiceDetail.txtReceiptNo.Text & StringTable2.GetString(10647)
        Else
            Me.lblReceiptNo.Text = StringTable2.GetString(295544) & My.Forms.frmInvoiceDetail.txtReceiptNo.Text & StringTable2.GetString(10647)
        End If
        ' Runs after both branches, so the footer text cleared for an empty bill number is filled
        ' again here.
        Me.txtFooter.Text = "" & Trim(RecordStore.Product.FooterText)
        Me.lblStubReceiptNo.Text = StringTable2.GetString(326240) & My.Forms.frmInvoiceDetail.txtReceiptNo.Text & StringTable2.GetString(10647)
    End Sub
End Class
