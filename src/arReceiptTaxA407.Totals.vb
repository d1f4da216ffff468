' Fills the receipt's page-footer amounts, remarks, logo, company name, receipt-number label and
' footer note each time the footer is formatted. All values come from the controls of
' frmInvoiceDetail and from RecordStore.Defaults, so that form must hold the current invoice while
' the report runs. An empty txtInvoiceId blanks the amount fields. Otherwise amounts are shown
' formatted or as a placeholder, depending on the form's check boxes.
Imports VB = Microsoft.VisualBasic
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptTaxA407
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image

    Private Sub OnPageFooterFormat(sender As Object, e As EventArgs) Handles ReportPageFooter.Format
        ' With no invoice id, the amount, remark and footer fields are cleared. The receipt label
        ' and footer note after the If block are still set afterwards.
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
                If .chkShowAmounts.Checked Then
                    ' CDbl throws on an empty or non-numeric form field, so the form must hold
                    ' parseable amounts whenever amounts are shown.
                    Me.txtTotalAmount.Text = Format(CDbl(.txtTotalAmount.Text), StringTable2.GetString(9062))
                    Me.txtDiscount.Text = Format(CDbl(.txtDiscountAmount.Text), StringTable2.GetString(9062))
                    Me.lblDiscount.Text = StringTable2.GetString(295484) & .txtDiscountRate.Text & StringTable2.GetString(10647)
                    Me.txtAdvance.Text = Format(CDbl(.txtAdvance.Text), StringTable2.GetString(9062))
                    Me.txtDeposit.Text = Format(CDbl(.txtDepositAmount.Text), StringTable2.GetString(9062))
                    If .cboReceiptType.SelectedIndex = ResourceReader.ReadInt32(267112) Then
                        ' The balance re-parses the discount, advance and deposit just formatted
                        ' into this report's boxes, so the format string must stay readable by
                        ' CDbl. For this receipt type the deposit is also subtracted. For example,
                        ' a total of 1000, discount of 100, advance of 200 and deposit of 50 gives
                        ' 650 here and 700 in the other branch.
                        Me.txtBalance.Text = Format(CDbl(.txtTotalAmount.Text) - CDbl(Me.txtDiscount.Text) - CDbl(Me.txtAdvance.Text) - CDbl(Me.txtDeposit.Text), StringTable2.GetString(9062))
                    Else
                        Me.txtBalance.Text = Format(CDbl(.txtTotalAmount.Text) - CDbl(Me.txtDiscount.Text) - CDbl(Me.txtAdvance.Text), StringTable2.GetString(9062))
                    End If
                    Me.txtAmountPaid.Text = Format(CDbl(.txtAmountPaid.Text), StringTable2.GetString(9062))
                    ' The words come from the formatted paid text rather than the form value, so
                    ' any rounding applied by the format carries into the words.
                    Me.txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(NumberToWords(CDbl(Me.txtAmountPaid.Text)))
                Else
                    ' With amounts hidden, every figure shows the form's placeholder text, while
                    ' the discount label still carries the rate.
                    Me.txtTotalAmount.Text = .txtBlankValue.Text
                    Me.txtDiscount.Text = .txtBlankValue.Text
                    Me.lblDiscount.Text = StringTable2.GetString(295484) & .txtDiscountRate.Text & StringTable2.GetString(10647)
                    Me.txtAdvance.Text = .txtBlankValue.Text
                    Me.txtDeposit.Text = .txtBlankValue.Text
                    Me.txtBalance.Text = .txtBlankValue.Text
                    Me.txtAmountPaid.Text = .txtBlankValue.Text
                    Me.txtAmountInWords.Text = ""
                End If
                If .chkShowRemarks.Checked Then
                    ' Prefixing "" turns a Nothing text into an empty string before a fixed
                    ' substring is stripped and the result trimmed.
                    Me.txtRemarks.Text = "" & Trim(Replace(.txtRemarks.Text, StringTable2.GetString(232), ""))
                Else
                    Me.txtRemarks.Text = ""
                End If
                If RecordStore.Defaults.ShowLogo Then
                    If IO.File.Exists(DatabaseModule.MessageText & RecordStore.Defaults.LogoFile) Then
                        ' The image is loaded only on first use, and later pages reuse it even if
                        ' the file changes during the run.
                        If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Defaults.LogoFile)
                        Me.picLogo.Image = logoImage
                        Me.picLogo.Visible = True
                    Else
                        Me.picLogo.Visible = False
                    End If
                Else
                    Me.picLogo.Visible = False
                End If
                If RecordStore.Defaults.ShowCompanyName Then
                    If Trim(RecordStore.Defaults.CompanyName) <> "" Then
                        Me.lblCompanyName.Text = StringTable2.GetString(303845) & RecordStore.Defaults.CompanyName & StringTable2.GetString(24774)
                        ' The old font is kept so it can be disposed once the new one is assigned.
                        ' This means each footer pass leaves no undisposed font behind.
                        Dim oldCompanyNameFont As Font = Me.lblCompanyName.Font
                        Me.lblCompanyName.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(267140))
                        If oldCompanyNameFont IsNot Nothing Then oldCompanyNameFont.Dispose()
                    End If
                End If
            End With
        End If
        ' This runs for both branches, so the receipt-number label is set even without an invoice
        ' id. Its prefix depends on whether the receipt type matches a stored index.
        Select Case frmInvoiceDetail.cboReceiptType.SelectedIndex
            Case ResourceReader.ReadInt32(267144)
                Me.lblReceiptNo.Text = StringTable2.GetString(323279) & frmInvoiceDetail.txtReceiptNo.Text & StringTable2.GetString(10647)
            Case Else
                Me.lblReceiptNo.Text = StringTable2.GetString(295544) & frmInvoiceDetail.txtReceiptNo.Text & StringTable2.GetString(10647)
        End Select
        ' This also runs after the blank branch, so the footer note cleared above is refilled from
        ' the defaults.
        Me.txtFooterNote.Text = "" & Trim(RecordStore.Defaults.ReceiptFooter)
    End Sub
End Class
