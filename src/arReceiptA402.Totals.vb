' Fills the receipt's footer each time PageFooter1 is formatted, using the active document's
' invoice detail form and the product settings in RecordStore. A blank invoice number clears the
' amount and text boxes. Otherwise the detailed check box chooses between numbers parsed from the
' form and one default text copied into every amount box. Logos, signatures, header and date
' labels are then applied. Both paths end by setting the company name, receipt number label and
' addresses. The two image fields persist across pages, so each file is loaded at most once per
' report instance.
Imports System.IO
Imports Support

Partial Public Class arReceiptA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image
    Private signatureImage As Image

    ''' <summary>
    ''' Runs on every footer Format event, so each step here is repeated per page; controls that a
    ''' branch does not set keep whatever value they already hold.
    ''' </summary>
    Private Sub LoadReceiptFields(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter1.Format

        Dim oBlankForm As frmInvoiceDetail
        Dim oDetailForm As frmInvoiceDetail
        Dim nPaymentType As Integer

        ' Only text boxes are cleared on this path; check boxes, pictures and cheque labels are
        ' left unchanged.
        If Me.txtInvoiceNumber.Text = "" Then

            oBlankForm = ReportContext.ActiveDocument.InvoiceDetail

            Me.txtTotal.Text = ""
            Me.txtAmountPaid.Text = ""
            Me.txtBalance.Text = ""
            Me.txtTotal.Text = ""
            Me.txtAmountPaid.Text = ""
            Me.txtDiscount.Text = ""
            Me.txtBalance.Text = ""
            Me.txtAdvance.Text = ""
            Me.txtAmountReceived.Text = ""
            Me.txtAmountInWords.Text = ""
            Me.txtAddress.Text = ""
            Me.txtNotes.Text = ""

            oBlankForm = InvoiceDetailFormHolder.Form
        Else

            oDetailForm = ReportContext.ActiveDocument.InvoiceDetail

            If oDetailForm.chkDetailed.Checked Then
                ' CDbl throws on empty or non-numeric text, so every amount box on the form
                ' must hold a number whenever the detailed option is checked, except the
                ' discount and deposit boxes, where a blank counts as zero.
                Me.txtTotal.Text = Format(CDbl(oDetailForm.txtTotal.Text), StringTable2.GetString(9062))
                Me.txtAmountPaid.Text = Format(CDbl(oDetailForm.txtPaid.Text), StringTable2.GetString(9062))
                Me.lblReceivedFrom.Text = StringTable2.GetString(295484) & oDetailForm.txtCustomer.Text & StringTable2.GetString(10647)
                ' A blank discount becomes 0.0 before formatting, so the box always holds
                ' formatted numeric text that the balance step below can parse again.
                Me.txtDiscount.Text = Format(If(Trim(oDetailForm.txtDiscount.Text) = "", 0.0, CDbl(oDetailForm.txtDiscount.Text)), StringTable2.GetString(9062))
                Me.txtAdvance.Text = Format(If(Trim(oDetailForm.txtDeposit.Text) = "", 0.0, CDbl(oDetailForm.txtDeposit.Text)), StringTable2.GetString(9062))

                ' Balance re-parses the formatted report text rather than the form values, so the
                ' display format must yield text CDbl can read back. Example: total 100, paid 60,
                ' discount 5, deposit 10 gives 25 when the index matches and 35 otherwise, because
                ' the deposit is then not subtracted.
                If oDetailForm.cboPaymentType.SelectedIndex = ResourceReader.ReadInt32(189472) Then
                    Me.txtBalance.Text = Format(CDbl(oDetailForm.txtTotal.Text) - CDbl(Me.txtAmountPaid.Text) - CDbl(Me.txtDiscount.Text) - CDbl(Me.txtAdvance.Text), StringTable2.GetString(9062))
                Else
                    Me.txtBalance.Text = Format(CDbl(oDetailForm.txtTotal.Text) - CDbl(Me.txtAmountPaid.Text) - CDbl(Me.txtDiscount.Text), StringTable2.GetString(9062))
                End If

                Me.txtAmountReceived.Text = Format(CDbl(oDetailForm.txtAmountReceived.Text), StringTable2.GetString(9062))
                ' The received amount is formatted, parsed back to Double and turned into a plain
                ' string before conversion, so the words follow the formatted value rather than
                ' the raw form text.
                Me.txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(Me.txtAmountReceived.Text)))

                If oDetailForm._printRemarkCheckBox.Checked Then
                    ' Every occurrence of one string table entry is removed from the notes before
                    ' trimming; when printing remarks is off, the notes are blanked.
                    Me.txtNotes.Text = "" & Trim(Replace(oDetailForm.txtNotes.Text, StringTable2.GetString(232), ""))
                Else
                    Me.txtNotes.Text = ""
                End If

                ' Only payment modes 0 to 4 are handled; any other index, such as -1 when nothing
                ' is selected, leaves the four check boxes and the cheque fields as they were.
                ' Modes 0 and 1 set flags only and do not clear the cheque date or bank name.
                Select Case oDetailForm.cboPaymentMode.SelectedIndex
                    Case 0
                        Me.chkCash.Checked = ResourceReader.ReadInt32(189476) <> 0
                        Me.chkCheque.Checked = ResourceReader.ReadInt32(189480) <> 0
                        Me.chkCard.Checked = ResourceReader.ReadInt32(189484) <> 0
                        Me.chkTransfer.Checked = ResourceReader.ReadInt32(189488) <> 0
                    Case 1
                        Me.chkCash.Checked = ResourceReader.ReadInt32(189492) <> 0
                        Me.chkCheque.Checked = ResourceReader.ReadInt32(189496) <> 0
                        Me.chkCard.Checked = ResourceReader.ReadInt32(189500) <> 0
                        Me.chkTransfer.Checked = ResourceReader.ReadInt32(189504) <> 0
                    Case 2
                        Me.chkCash.Checked = ResourceReader.ReadInt32(189508) <> 0
                        Me.chkCheque.Checked = ResourceReader.ReadInt32(189512) <> 0
                        Me.chkCard.Checked = ResourceReader.ReadInt32(189516) <> 0
                        Me.chkTransfer.Checked = ResourceReader.ReadInt32(189520) <> 0
                        ' The cheque date shown is the text of the form's paid-date picker, as
                        ' displayed there.
                        Me.txtChequeDate.Text = oDetailForm._datePaidPicker.Text
                        Me.txtBankName.Text = oDetailForm.txtBankName.Text
                        Me.lblChequeDate.Visible = ResourceReader.ReadInt32(189524) <> 0
                        Me.lblBankName.Visible = ResourceReader.ReadInt32(189528) <> 0
                    Case 3
                        Me.chkCash.Checked = ResourceReader.ReadInt32(189532) <> 0
                        Me.chkCheque.Checked = ResourceReader.ReadInt32(189536) <> 0
                        Me.chkCard.Checked = ResourceReader.ReadInt32(189540) <> 0
                        Me.chkTransfer.Checked = ResourceReader.ReadInt32(189544) <> 0
                        Me.txtChequeDate.Text = oDetailForm._datePaidPicker.Text
                        Me.txtBankName.Text = oDetailForm.txtBankName.Text
                        Me.lblChequeDate.Visible = ResourceReader.ReadInt32(189548) <> 0
                        Me.lblBankName.Visible = ResourceReader.ReadInt32(189552) <> 0
                    Case 4
                        Me.chkCash.Checked = ResourceReader.ReadInt32(189556) <> 0
                        Me.chkCheque.Checked = ResourceReader.ReadInt32(189560) <> 0
                        Me.chkCard.Checked = ResourceReader.ReadInt32(189564) <> 0
                        Me.chkTransfer.Checked = ResourceReader.ReadInt32(189568) <> 0
                        Me.txtChequeDate.Text = oDetailForm._datePaidPicker.Text
                        Me.txtBankName.Text = oDetailForm.txtBankName.Text
                        Me.lblChequeDate.Visible = ResourceReader.ReadInt32(189572) <> 0
                        Me.lblBankName.Visible = ResourceReader.ReadInt32(189576) <> 0
                End Select

                ' The reference is copied only on the detailed path.
                Me.txtReference.Text = oDetailForm.txtReference.Text
            Else
                ' No parsing happens on this path, so non-numeric form text cannot raise an
                ' exception here; every amount box shows the same default text.
                Me.txtTotal.Text = oDetailForm.txtDefaultValue.Text
                Me.txtAmountPaid.Text = oDetailForm.txtDefaultValue.Text
                Me.lblReceivedFrom.Text = StringTable2.GetString(295484) & oDetailForm.txtCustomer.Text & StringTable2.GetString(10647)
                Me.txtDiscount.Text = oDetailForm.txtDefaultValue.Text
                Me.txtAdvance.Text = oDetailForm.txtDefaultValue.Text
                Me.txtBalance.Text = oDetailForm.txtDefaultValue.Text
                Me.txtAmountReceived.Text = oDetailForm.txtDefaultValue.Text
                Me.txtAmountInWords.Text = ""
            End If

            ' The file's existence is checked on each page, but the image is loaded only while the
            ' field is empty; after that the cached image is reused, even if the path later
            ' changes.
            If RecordStore.Product.ShowLogo Then
                ' The full path is the plain concatenation of the module text and the file name,
                ' with no separator added.
                If File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                    If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                    Me.picLogo.Image = logoImage
                    Me.picLogo.Visible = ResourceReader.ReadInt32(189580) <> 0
                Else
                    Me.picLogo.Visible = ResourceReader.ReadInt32(189584) <> 0
                End If
            Else
                Me.picLogo.Visible = ResourceReader.ReadInt32(189588) <> 0
            End If

            ' Signature handling follows the same check, load-once and visibility pattern as the
            ' logo.
            If RecordStore.Product.ShowSignature Then
                If File.Exists(DatabaseModule.MessageText & RecordStore.Product.SignatureFile) Then
                    If signatureImage Is Nothing Then signatureImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.SignatureFile)
                    Me.picSignature.Image = signatureImage
                    Me.picSignature.Visible = ResourceReader.ReadInt32(189592) <> 0
                Else
                    Me.picSignature.Visible = ResourceReader.ReadInt32(189596) <> 0
                End If
            Else
                Me.picSignature.Visible = ResourceReader.ReadInt32(189600) <> 0
            End If

            If RecordStore.Product.ShowHeaderText Then
                ' The header is set only when whether the header text is blank agrees with the
                ' resource flag; otherwise the label keeps its existing text and font.
                If (Trim(RecordStore.Product.HeaderText) = "") = (ResourceReader.ReadInt32(189612) <> 0) Then
                    Me.lblHeader.Text = StringTable2.GetString(303845) & RecordStore.Product.HeaderText & StringTable2.GetString(24774)
                    ' The old font is captured, the new one assigned, then the old one disposed,
                    ' so the label never holds a disposed font and the previous font is released
                    ' on every page.
                    Dim oldHeaderFont As Font = Me.lblHeader.Font
                    Me.lblHeader.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(189616))
                    If oldHeaderFont IsNot Nothing Then oldHeaderFont.Dispose()
                End If
            End If

            If RecordStore.Product.ShowSubHeader Then
                Me.lblSubHeader.Text = StringTable2.GetString(303845) & RecordStore.Product.SubHeaderText & StringTable2.GetString(24774)
                Dim oldSubHeaderFont As Font = Me.lblSubHeader.Font
                Me.lblSubHeader.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(189620))
                If oldSubHeaderFont IsNot Nothing Then oldSubHeaderFont.Dispose()
            End If

            ' The header date needs both the product setting and the form check box; the footer
            ' date below depends only on the check box.
            If RecordStore.Product.ShowDate Then
                If ReportContext.ActiveDocument.InvoiceDetail.chkShowDate.Checked Then
                    Me.lblDate.Text = Format(ReportContext.ActiveDocument.InvoiceDetail.dtpReceiptDate.Value, StringTable2.GetString(22572))
                    Dim oldDateFont As Font = Me.lblDate.Font
                    Me.lblDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(189624))
                    If oldDateFont IsNot Nothing Then oldDateFont.Dispose()
                End If
            End If

            If ReportContext.ActiveDocument.InvoiceDetail.chkShowDate.Checked Then
                Me.lblFooterDate.Text = Format(ReportContext.ActiveDocument.InvoiceDetail.dtpReceiptDate.Value, StringTable2.GetString(22572))
                Dim oldFooterDateFont As Font = Me.lblFooterDate.Font
                Me.lblFooterDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(189628))
                If oldFooterDateFont IsNot Nothing Then oldFooterDateFont.Dispose()
            End If

            oDetailForm = InvoiceDetailFormHolder.Form
        End If

        ' Concatenating with an empty string turns a Nothing value into an empty string instead of
        ' passing Nothing to the label.
        Me.lblCompanyName.Text = "" & RecordStore.Product.CompanyName

        ' The receipt number label runs on both paths, including a blank invoice number, and picks
        ' one of two string table prefixes by comparing the payment type index with a resource
        ' value.
        nPaymentType = ReportContext.ActiveDocument.InvoiceDetail.cboPaymentType.SelectedIndex
        If nPaymentType = ResourceReader.ReadInt32(189632) Then
            Me.lblReceiptNumber.Text = StringTable2.GetString(323279) & ReportContext.ActiveDocument.InvoiceDetail.txtReceiptNumber.Text & StringTable2.GetString(10647)
        Else
            Me.lblReceiptNumber.Text = StringTable2.GetString(295544) & ReportContext.ActiveDocument.InvoiceDetail.txtReceiptNumber.Text & StringTable2.GetString(10647)
        End If

        Me.txtAddress.Text = "" & Trim(RecordStore.Product.Address)

        ' The alternate address is used when whether it is empty matches the resource flag; in the
        ' other case the main address fills the footer.
        If (RecordStore.Product.AlternateAddress = "") = (ResourceReader.ReadInt32(189644) <> 0) Then
            Me.txtFooterAddress.Text = "" & Trim(RecordStore.Product.AlternateAddress)
        Else
            Me.txtFooterAddress.Text = "" & Trim(RecordStore.Product.Address)
        End If

    End Sub

End Class
