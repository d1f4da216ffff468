' Fills one receipt detail row each time the detail band formats, reading the frmInvoiceDetail
' grid row at index _lineCounter. Checkboxes on that form decide whether the code, notes and money
' columns are printed. When money is printed, the row amount is added to _scaleFactor.
' _lineCounter advances at the end, so each format call takes the next grid row.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support
Partial Public Class arReceiptTax5x9
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub DetailFormat(sender As Object, e As EventArgs) Handles DetailBand.Format
        Me.txtItemNumber.Text = CStr(_fetchCount) & StringTable2.GetString(3425)

        With frmInvoiceDetail
            If .chkPrintCode.Checked Then
                Me.txtDescription.Text = Trim(CStr(.dgvDetail.Rows(_lineCounter).Cells(ResourceReader.ReadInt32(236900)).Value)) & StringTable2.GetString(69588) & Trim(CStr(.dgvDetail.Rows(_lineCounter).Cells(ResourceReader.ReadInt32(236904)).Value))
            Else
                Me.txtDescription.Text = Trim(CStr(.dgvDetail.Rows(_lineCounter).Cells(ResourceReader.ReadInt32(236908)).Value))
            End If

            ' Notes are appended only when this cell is non-blank and chkPrintNotes is checked.
            If Trim(CStr(.dgvDetail.Rows(_lineCounter).Cells(ResourceReader.ReadInt32(236912)).Value)) <> "" Then
                If .chkPrintNotes.Checked Then
                    Me.txtDescription.Text = Me.txtDescription.Text & StringTable2.GetString(130359) & Trim(CStr(.dgvDetail.Rows(_lineCounter).Cells(ResourceReader.ReadInt32(236928)).Value))
                End If
            End If

            Me.txtQuantity.Text = Format(CDbl(.dgvDetail.Rows(_lineCounter).Cells(ResourceReader.ReadInt32(236932)).Value), StringTable2.GetString(9062))
            Me.txtCode.Text = Trim(CStr(.dgvDetail.Rows(_lineCounter).Cells(ResourceReader.ReadInt32(236936)).Value))
        End With

        If frmInvoiceDetail._chkPrintMoney.Checked Then
            With frmInvoiceDetail
                Me.txtPrice.Text = Format(CDbl(.dgvDetail.Rows(_lineCounter).Cells(ResourceReader.ReadInt32(236940)).Value), StringTable2.GetString(9062))

                If frmInvoiceDetail.rbDiscountAmount.Checked Then
                    Me.txtDiscount.Text = Format(CDbl(.dgvDetail.Rows(_lineCounter).Cells(ResourceReader.ReadInt32(236944)).Value), StringTable2.GetString(9062))
                Else
                    ' In this branch the raw cell value is shown without numeric formatting,
                    ' followed by a suffix.
                    Me.txtDiscount.Text = .dgvDetail.Rows(_lineCounter).Cells(ResourceReader.ReadInt32(236948)).Value & StringTable2.GetString(10647)
                End If

                Me.txtAmount.Text = Format(CDbl(.dgvDetail.Rows(_lineCounter).Cells(ResourceReader.ReadInt32(236952)).Value), StringTable2.GetString(9062))
            End With
            ' Parses the displayed amount, so the running total adds the formatted text rather
            ' than the raw cell value.
            _scaleFactor += CDbl(Me.txtAmount.Text)
        Else
            With frmInvoiceDetail
                ' With money hidden, all three columns show txtBlank and _scaleFactor is left
                ' unchanged.
                Me.txtPrice.Text = .txtBlank.Text
                Me.txtDiscount.Text = .txtBlank.Text
                Me.txtAmount.Text = .txtBlank.Text
            End With
        End If

        ' Must stay last, because every field above reads the row at the current _lineCounter.
        _lineCounter += ResourceReader.ReadInt32(236956)
    End Sub

End Class
