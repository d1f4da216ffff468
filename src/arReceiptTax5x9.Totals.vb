' Fills the receipt footer each time its band is formatted, copying amounts, labels and visibility
' settings from the active document's invoice detail form. An empty invoice number blanks the
' amount fields. Otherwise a saved invoice gets amounts parsed and reformatted from the form's
' text boxes, and an unsaved one shows the form's default amount everywhere. After either branch
' the logo, previous balance, customer label and footer labels are set. Visibility flags, font
' sizes and type codes are read from ResourceReader, and each flag counts as true when it is
' non-zero.
Imports System.IO
Imports Support

Partial Public Class arReceiptTax5x9
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image

    ''' <summary>
    ''' Runs on every FooterBand.Format event, so it reads txtInvoiceNo as it stands when the footer
    ''' is laid out.
    ''' </summary>
    Private Sub PopulateReceiptTaxFields(sender As Object, e As EventArgs) Handles FooterBand.Format
        ' With no invoice number the amount, words, paid and reference boxes are blanked, while
        ' labels, payment fields and remarks keep whatever they held before.
        If Me.txtInvoiceNo.Text = "" Then
            With ReportContext.ActiveDocument.FormInvoiceDetail
                Me.txtSubTotal.Text = ""
                Me.txtDiscount.Text = ""
                Me.txtNetTotal.Text = ""
                Me.txtSubTotal.Text = ""
                Me.txtDiscount.Text = ""
                Me.txtTax.Text = ""
                Me.txtNetTotal.Text = ""
                Me.txtTax2.Text = ""
                Me.txtTotal.Text = ""
                Me.txtTotalInWords.Text = ""
                Me.txtPaid.Text = ""
                Me.txtReference.Text = ""
            End With

        Else
            With ReportContext.ActiveDocument.FormInvoiceDetail
                If .IsSaved Then

                    ' Each amount goes through CDbl on the form's text, so empty or non-numeric
                    ' text raises an exception, and the result is formatted with one shared
                    ' string-table pattern.
                    Me.txtSubTotal.Text = Format(CDbl(.txtSubTotal.Text), StringTable2.GetString(9062))
                    Me.txtDiscount.Text = Format(CDbl(.txtDiscountAmount.Text), StringTable2.GetString(9062))
                    Me.lblDiscount.Text = StringTable2.GetString(295484) & .txtDiscountPercent.Text & StringTable2.GetString(10647)
                    Me.txtTax.Text = Format(CDbl(.txtTax.Text), StringTable2.GetString(9062))
                    Me.txtTax2.Text = Format(CDbl(.txtSecondTax.Text), StringTable2.GetString(9062))
                    If .InvoiceType = ResourceReader.ReadInt32(236968) Then
                        ' Net total re-parses the just-formatted discount and tax boxes, so that
                        ' pattern must stay readable by CDbl. With subtotal 100, discount 10, tax
                        ' 5 and second tax 2, this invoice type gives 83 and the other branch
                        ' gives 85.
                        Me.txtNetTotal.Text = Format(CDbl(.txtSubTotal.Text) - CDbl(Me.txtDiscount.Text) - CDbl(Me.txtTax.Text) - CDbl(Me.txtTax2.Text), StringTable2.GetString(9062))
                    Else
                        Me.txtNetTotal.Text = Format(CDbl(.txtSubTotal.Text) - CDbl(Me.txtDiscount.Text) - CDbl(Me.txtTax.Text), StringTable2.GetString(9062))
                    End If
                    Me.txtTotal.Text = Format(CDbl(.txtTotal.Text), StringTable2.GetString(9062))
                    ' The words are built from the formatted total, parsed back to a number and
                    ' turned into a string.
                    Me.txtTotalInWords.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(Me.txtTotal.Text)))
                    If .IncludeReference Then
                        ' Every occurrence of the string-table value is removed before trimming,
                        ' and prefixing "" makes the result a String.
                        Me.txtReference.Text = "" & Trim(Replace(.txtReference.Text, StringTable2.GetString(232), ""))
                    Else
                        Me.txtReference.Text = ""
                    End If
                    ' Each mode from 0 to 4 reads its own set of resource flags, and any other
                    ' mode leaves these controls as they were. Only modes 2 to 4 copy the bank
                    ' name and cheque number and set the bank and cheque label visibility.
                    Select Case .PaymentMode
                        Case 0
                            Me.lblPaymentMode.Visible = ResourceReader.ReadInt32(236972) <> 0
                            Me.txtPaymentMode.Visible = ResourceReader.ReadInt32(236976) <> 0
                            Me.lblPaymentRef.Visible = ResourceReader.ReadInt32(236980) <> 0
                            Me.txtPaymentRef.Visible = ResourceReader.ReadInt32(236984) <> 0
                        Case 1
                            Me.lblPaymentMode.Visible = ResourceReader.ReadInt32(236988) <> 0
                            Me.txtPaymentMode.Visible = ResourceReader.ReadInt32(236992) <> 0
                            Me.lblPaymentRef.Visible = ResourceReader.ReadInt32(236996) <> 0
                            Me.txtPaymentRef.Visible = ResourceReader.ReadInt32(237000) <> 0
                        Case 2
                            Me.lblPaymentMode.Visible = ResourceReader.ReadInt32(237004) <> 0
                            Me.txtPaymentMode.Visible = ResourceReader.ReadInt32(237008) <> 0
                            Me.lblPaymentRef.Visible = ResourceReader.ReadInt32(237012) <> 0
                            Me.txtPaymentRef.Visible = ResourceReader.ReadInt32(237016) <> 0
                            Me.txtBankName.Text = .cboBank.Text
                            Me.txtChequeNo.Text = .txtChequeNumber.Text
                            Me.lblBankName.Visible = ResourceReader.ReadInt32(237020) <> 0
                            Me.lblChequeNo.Visible = ResourceReader.ReadInt32(237024) <> 0
                        Case 3
                            Me.lblPaymentMode.Visible = ResourceReader.ReadInt32(237028) <> 0
                            Me.txtPaymentMode.Visible = ResourceReader.ReadInt32(237032) <> 0
                            Me.lblPaymentRef.Visible = ResourceReader.ReadInt32(237036) <> 0
                            Me.txtPaymentRef.Visible = ResourceReader.ReadInt32(237040) <> 0
                            Me.txtBankName.Text = .cboBank.Text
                            Me.txtChequeNo.Text = .txtChequeNumber.Text
                            Me.lblBankName.Visible = ResourceReader.ReadInt32(237044) <> 0
                            Me.lblChequeNo.Visible = ResourceReader.ReadInt32(237048) <> 0
                        Case 4
                            Me.lblPaymentMode.Visible = ResourceReader.ReadInt32(237052) <> 0
                            Me.txtPaymentMode.Visible = ResourceReader.ReadInt32(237056) <> 0
                            Me.lblPaymentRef.Visible = ResourceReader.ReadInt32(237060) <> 0
                            Me.txtPaymentRef.Visible = ResourceReader.ReadInt32(237064) <> 0
                            Me.txtBankName.Text = .cboBank.Text
                            Me.txtChequeNo.Text = .txtChequeNumber.Text
                            Me.lblBankName.Visible = ResourceReader.ReadInt32(237068) <> 0
                            Me.lblChequeNo.Visible = ResourceReader.ReadInt32(237072) <> 0
                    End Select
                    ' Remarks are copied only for saved invoices, so the unsaved branch keeps
                    ' earlier text.
                    Me.txtRemarks.Text = .txtRemarks.Text
                Else
                    ' The default amount is shown as-is with no number formatting, and reference,
                    ' payment and remarks fields are not touched here.
                    Me.txtSubTotal.Text = .txtDefaultAmount.Text
                    Me.txtDiscount.Text = .txtDefaultAmount.Text
                    Me.lblDiscount.Text = StringTable2.GetString(295484) & .txtDiscountPercent.Text & StringTable2.GetString(10647)
                    Me.txtTax.Text = .txtDefaultAmount.Text
                    Me.txtTax2.Text = .txtDefaultAmount.Text
                    Me.txtNetTotal.Text = .txtDefaultAmount.Text
                    Me.txtTotal.Text = .txtDefaultAmount.Text
                    Me.txtTotalInWords.Text = ""
                End If
            End With
        End If

        ' The logo path is the two strings joined with no separator added, so any separator must
        ' already be part of one of them.
        If RecordStore.Defaults.ShowLogo Then
            If File.Exists(DatabaseModule.MessageText & RecordStore.Defaults.LogoFileName) Then
                ' Loaded on first use only, so a logo file changed during the report run is not
                ' re-read.
                If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Defaults.LogoFileName)
                Me.picLogo.Image = logoImage
                ' Even when the file exists, visibility comes from a resource flag rather than
                ' being forced on.
                Me.picLogo.Visible = ResourceReader.ReadInt32(237076) <> 0
            Else
                Me.picLogo.Visible = ResourceReader.ReadInt32(237080) <> 0
            End If
        Else
            Me.picLogo.Visible = ResourceReader.ReadInt32(237084) <> 0
        End If

        ' Previous due needs both the default setting and the form's flag, while the previous
        ' balance box below needs only the form's flag.
        If RecordStore.Defaults.ShowPreviousDue Then
            If ReportContext.ActiveDocument.FormInvoiceDetail.ShowPreviousBalance Then
                Me.txtPreviousDue.Text = Format(ReportContext.ActiveDocument.FormInvoiceDetail.PreviousBalance, StringTable2.GetString(22572))
                ' The old font is captured before the new one is assigned and disposed only
                ' afterwards, so the control never holds a disposed font. A new font is created on
                ' every format call.
                Dim oldPreviousDueFont As Font = Me.txtPreviousDue.Font
                Me.txtPreviousDue.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(237088))
                If oldPreviousDueFont IsNot Nothing Then oldPreviousDueFont.Dispose()
            End If
        End If

        If ReportContext.ActiveDocument.FormInvoiceDetail.ShowPreviousBalance Then
            Me.txtPreviousBalance.Text = Format(ReportContext.ActiveDocument.FormInvoiceDetail.PreviousBalance, StringTable2.GetString(22572))
            Dim oldPreviousBalanceFont As Font = Me.txtPreviousBalance.Font
            Me.txtPreviousBalance.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(237092))
            If oldPreviousBalanceFont IsNot Nothing Then oldPreviousBalanceFont.Dispose()
        End If

        ' Only the prefix differs between the two invoice types, and the same string-table suffix
        ' closes both labels.
        If ReportContext.ActiveDocument.FormInvoiceDetail.InvoiceType = ResourceReader.ReadInt32(237096) Then
            Me.lblCustomer.Text = StringTable2.GetString(323279) & ReportContext.ActiveDocument.FormInvoiceDetail.txtCustomerName.Text & StringTable2.GetString(10647)
        Else
            Me.lblCustomer.Text = StringTable2.GetString(295544) & ReportContext.ActiveDocument.FormInvoiceDetail.txtCustomerName.Text & StringTable2.GetString(10647)
        End If

        With ReportContext.ActiveDocument.FormInvoiceDetail
            Select Case .PrintMode
                ' The range covers three consecutive print modes: with a resource start value s it
                ' matches s, s+1 and s+2, and the start is read twice, once for each bound.
                Case ResourceReader.ReadInt32(237100) To ResourceReader.ReadInt32(237100) + 2
                    Me.lblFooter1.Visible = ResourceReader.ReadInt32(237104) <> 0
                    Me.lblFooter2.Visible = ResourceReader.ReadInt32(237108) <> 0
                    Me.lblFooter3.Visible = ResourceReader.ReadInt32(237112) <> 0
                    Me.lblFooter4.Visible = ResourceReader.ReadInt32(237116) <> 0
                    Me.lblFooter5.Visible = ResourceReader.ReadInt32(237120) <> 0
                ' Any other print mode, including values below the range, uses the second set of
                ' footer flags.
                Case Else
                    Me.lblFooter1.Visible = ResourceReader.ReadInt32(237124) <> 0
                    Me.lblFooter2.Visible = ResourceReader.ReadInt32(237128) <> 0
                    Me.lblFooter3.Visible = ResourceReader.ReadInt32(237132) <> 0
                    Me.lblFooter4.Visible = ResourceReader.ReadInt32(237136) <> 0
                    Me.lblFooter5.Visible = ResourceReader.ReadInt32(237140) <> 0
            End Select
        End With

    End Sub

End Class
