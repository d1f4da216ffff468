Imports VB = Microsoft.VisualBasic
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptTaxA407
    Inherits DataDynamics.ActiveReports.ActiveReport
    Private Sub HandleReportStart(sender As Object, e As EventArgs) Handles ReportPageFooter.Format
        ' With no invoice id, only the amount fields are cleared. The logo, company name and
        ' discount caption keep their designer values.
        If Me.txtInvoiceId.Text = "" Then
            With frmInvoiceDetail
                Me.txtTotalAmount.Text = ""
                Me.txtDiscount.Text = ""
                Me.txtBalance.Text = ""
                Me.txtTotalAmount.Text = ""
                Me.txtDiscount.Text = ""
                Me.txtAdvance.Text = ""
                Me.txtBalance.Text = ""
                Me.txtDeposit.Text = ""
                Me.txtAmountPaid.Text = ""
                Me.txtAmountInWords.Text = ""
                Me.txtFooterNote.Text = ""
                Me.txtRemarks.Text = ""
            End With
        Else
            With frmInvoiceDetail
                ' CDbl throws on empty or non-numeric form text, so every amount field must hold a
                ' number when amounts are shown.
                If ._chkPrintMoney.Checked Then
                    Me.txtTotalAmount.Text = Format(CDbl(._grandTotalTextBox.Text), StringTable2.GetString(9062))
                    Me.txtDiscount.Text = Format(CDbl(._discountTextBox.Text), StringTable2.GetString(9062))
                    Me.lblDiscount.Text = StringTable2.GetString(295484) & ._discountPercentTextBox.Text & StringTable2.GetString(10647)
                    Me.txtAdvance.Text = Format(CDbl(._signMoneyTextBox.Text), StringTable2.GetString(9062))
                    Me.txtDeposit.Text = Format(CDbl(._signMoneyTextBox.Text), StringTable2.GetString(9062))
                    If .cmbInvoiceType.SelectedIndex = ResourceReader.ReadInt32(267112) Then
                        ' Reads back the discount, advance and deposit fields just formatted
                        ' above, so those assignments must run first. The deposit is subtracted
                        ' only for this receipt type.
                        Me.txtBalance.Text = Format(CDbl(._grandTotalTextBox.Text) - CDbl(Me.txtDiscount.Text) - CDbl(Me.txtAdvance.Text) - CDbl(Me.txtDeposit.Text), StringTable2.GetString(9062))
                    Else
                        ' Other receipt types leave the deposit out. For example, total 1000,
                        ' discount 100 and advance 200 give a balance of 700.
                        Me.txtBalance.Text = Format(CDbl(._grandTotalTextBox.Text) - CDbl(Me.txtDiscount.Text) - CDbl(Me.txtAdvance.Text), StringTable2.GetString(9062))
                    End If
                    Me.txtAmountPaid.Text = Format(CDbl(.txtAmountPaid.Text), StringTable2.GetString(9062))
                    ' The words come from the formatted amount-paid text, so they match the
                    ' printed figure, not the raw form value.
                    Me.txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(StaffRoster.AmountToWords(CDbl(Me.txtAmountPaid.Text)))
                Else
                    Me.txtTotalAmount.Text = .txtEmptyValue.Text
                    Me.txtDiscount.Text = .txtEmptyValue.Text
                    ' The discount-rate caption is still filled when the amounts are hidden.
                    Me.lblDiscount.Text = StringTable2.GetString(295484) & ._discountPercentTextBox.Text & StringTable2.GetString(10647)
                    Me.txtAdvance.Text = .txtEmptyValue.Text
                    Me.txtDeposit.Text = .txtEmptyValue.Text
                    Me.txtBalance.Text = .txtEmptyValue.Text
                    Me.txtAmountPaid.Text = .txtEmptyValue.Text
                    Me.txtAmountInWords.Text = ""
                End If
                If ._printRemarkCheckBox.Checked Then
                    Me.txtRemarks.Text = "" & Trim(Replace(._remarkTextBox.Text, StringTable2.GetString(232), ""))
                Else
                    Me.txtRemarks.Text = ""
                End If
                If RecordStore.Product.ShowLogo Then
                    ' Checked first because Image.FromFile throws on a missing file.
                    If IO.File.Exists(DatabaseModule.MessageText & RecordStore.Defaults.LogoFile) Then
                        Me.picLogo.Image = Image.FromFile(DatabaseModule.MessageText & RecordStore.Defaults.LogoFile)
                        Me.picLogo.Visible = True
                    Else
                        Me.picLogo.Visible = False
                    End If
                Else
                    Me.picLogo.Visible = False
                End If
                If RecordStore.Product.ShowCompanyName Then
                    ' A blank company name leaves the designer label unchanged.
                    If Trim(RecordStore.Product.CompanyName) <> "" Then
                        Me.lblCompanyName.Text = StringTable2.GetString(303845) & RecordStore.Product.CompanyName & StringTable2.GetString(24774)
                        Me.lblCompanyName.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(267140))
                    End If
                End If
            End With
        End If
        ' This runs whether or not there is an invoice id.
        Select Case frmInvoiceDetail.cmbInvoiceType.SelectedIndex
            Case ResourceReader.ReadInt32(267144)
                Me.lblReceiptNo.Text = StringTable2.GetString(323279) & frmInvoiceDetail._invoiceIdTextBox.Text & StringTable2.GetString(10647)
            Case Else
                Me.lblReceiptNo.Text = StringTable2.GetString(295544) & frmInvoiceDetail._invoiceIdTextBox.Text & StringTable2.GetString(10647)
        End Select
        Me.txtFooterNote.Text = "" & Trim(RecordStore.Product.FooterText)
    End Sub
End Class
