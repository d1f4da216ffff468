' Fills the receipt report's fields in its ReportStart handler, using the active invoice detail
' form and the stored defaults in RecordStore.Defaults. When the report's reference box is empty,
' the handler takes a short path that blanks the amount and text boxes. Otherwise it formats the
' amounts and computes the balance. It also sets the remarks, shows or hides labels by layout,
' loads the logo and stamp images, and fills the registration, tax and date labels. After either
' path it sets the company name, title, notes and receipt reference, all read from the same active
' invoice form.
Imports System.IO
Imports Support

Partial Public Class arReceiptA403
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs when the report starts, so every control value here is set before any section lays out
    ''' its fields.
    ''' </summary>
    Private Sub ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim objInvoiceNew, objInvoice As BelriRia.frmInvoiceDetail
        Dim receiptType As Integer
        ' rst is a scratch flag reused by each later check; here it is true when the reference box
        ' is empty, and that chooses the blanking branch.
        Dim rst As Boolean = (txtReference.Text = "")
        ' blnFound is reused as a second scratch flag by the logo, stamp, registration, date and
        ' title checks.
        Dim blnFound As Boolean

        If rst Then
            objInvoiceNew = ReportContext.ActiveDocument.InvoiceDetail

            ' Only the amount and text boxes are blanked on this path; the currency, payment,
            ' logo, stamp, registration and date controls are left as the report designer set
            ' them.
            txtInvoiceAmount.Text = ""
            txtDeposit.Text = ""
            txtBalance.Text = ""
            txtInvoiceAmount.Text = ""
            txtDeposit.Text = ""
            txtDiscount.Text = ""
            txtBalance.Text = ""
            txtAdjustment.Text = ""
            txtAmountReceived.Text = ""
            txtAmountInWords.Text = ""
            txtNote.Text = ""
            txtRemarks.Text = ""

            objInvoiceNew = InvoiceDetailFormHolder.Form
        Else
            objInvoice = ReportContext.ActiveDocument.InvoiceDetail

            ' The show-amounts checkbox chooses between real formatted figures and the form's
            ' blank placeholder text.
            rst = objInvoice.chkShowAmounts.Checked
            If rst Then
                ' Val reads an amount box left empty on the form as zero, as the form itself
                ' does when it totals and saves the invoice.
                txtInvoiceAmount.Text = Format(CDbl(objInvoice.txtInvoiceAmount.Text), StringTable2.GetString(9062))
                txtDeposit.Text = Format(Val(objInvoice.txtDeposit.Text), StringTable2.GetString(9062))
                ' The currency label wraps the form's currency text between two string-table
                ' pieces; the same build is repeated in the hidden-amounts branch.
                lblCurrency.Text = StringTable2.GetString(295484) & objInvoice.txtCurrency.Text & StringTable2.GetString(10647)
                txtDiscount.Text = Format(Val(objInvoice.txtDiscount.Text), StringTable2.GetString(9062))
                txtAdjustment.Text = Format(Val(objInvoice.txtAdjustment.Text), StringTable2.GetString(9062))

                ' The selected receipt type decides whether the adjustment is subtracted. For
                ' example, invoice 1000, deposit 200, discount 50 and adjustment 30 give a balance
                ' of 720 when the index matches and 750 when it does not.
                rst = objInvoice.cboReceiptType.SelectedIndex = ResourceReader.ReadInt32(193668)
                If rst Then
                    ' The invoice amount, deposit, discount and adjustment are read back from the
                    ' report fields just formatted, so their format must stay readable by CDbl.
                    txtBalance.Text = Format(CDbl(txtInvoiceAmount.Text) - CDbl(txtDeposit.Text) - CDbl(txtDiscount.Text) - CDbl(txtAdjustment.Text), StringTable2.GetString(9062))
                Else
                    txtBalance.Text = Format(CDbl(txtInvoiceAmount.Text) - CDbl(txtDeposit.Text) - CDbl(txtDiscount.Text), StringTable2.GetString(9062))
                End If

                txtAmountReceived.Text = Format(Val(objInvoice.txtAmountReceived.Text), StringTable2.GetString(9062))
                ' CDbl then CStr removes the display format, so the converter receives a plain
                ' number such as 1250 rather than the formatted text.
                txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(txtAmountReceived.Text)))
            Else
                ' With amounts hidden, every amount box shows the same placeholder, no balance is
                ' computed and the words box stays empty.
                txtInvoiceAmount.Text = objInvoice.txtBlankAmount.Text
                txtDeposit.Text = objInvoice.txtBlankAmount.Text
                lblCurrency.Text = StringTable2.GetString(295484) & objInvoice.txtCurrency.Text & StringTable2.GetString(10647)
                txtDiscount.Text = objInvoice.txtBlankAmount.Text
                txtAdjustment.Text = objInvoice.txtBlankAmount.Text
                txtBalance.Text = objInvoice.txtBlankAmount.Text
                txtAmountReceived.Text = objInvoice.txtBlankAmount.Text
                txtAmountInWords.Text = ""
            End If

            rst = objInvoice.chkShowRemarks.Checked
            If rst Then
                ' Replace drops each occurrence of the table string, then Trim strips the outer
                ' spaces from what remains.
                txtRemarks.Text = "" & Trim(objInvoice.txtRemarks.Text.Replace(StringTable2.GetString(232), ""))
            Else
                txtRemarks.Text = ""
            End If

            ' The layout index picks the visibility flag for each of the four section labels. Only
            ' layouts 2 to 4 also copy the payment method and cheque number and set their labels.
            ' Any index outside 0 to 4, such as -1 when nothing is selected, changes none of these
            ' controls.
            Select Case objInvoice.cboLayout.SelectedIndex
                Case 0
                    lblSection1.Visible = ResourceReader.ReadInt32(193672) <> 0
                    lblSection2.Visible = ResourceReader.ReadInt32(193676) <> 0
                    lblSection3.Visible = ResourceReader.ReadInt32(193680) <> 0
                    lblSection4.Visible = ResourceReader.ReadInt32(193684) <> 0
                Case 1
                    lblSection1.Visible = ResourceReader.ReadInt32(193688) <> 0
                    lblSection2.Visible = ResourceReader.ReadInt32(193692) <> 0
                    lblSection3.Visible = ResourceReader.ReadInt32(193696) <> 0
                    lblSection4.Visible = ResourceReader.ReadInt32(193700) <> 0
                Case 2
                    lblSection1.Visible = ResourceReader.ReadInt32(193704) <> 0
                    lblSection2.Visible = ResourceReader.ReadInt32(193708) <> 0
                    lblSection3.Visible = ResourceReader.ReadInt32(193712) <> 0
                    lblSection4.Visible = ResourceReader.ReadInt32(193716) <> 0
                    txtPaymentMethod.Text = objInvoice.cboPaymentMethod.Text
                    txtChequeNo.Text = objInvoice.txtChequeNo.Text
                    lblPaymentMethod.Visible = ResourceReader.ReadInt32(193720) <> 0
                    lblChequeNo.Visible = ResourceReader.ReadInt32(193724) <> 0
                Case 3
                    lblSection1.Visible = ResourceReader.ReadInt32(193728) <> 0
                    lblSection2.Visible = ResourceReader.ReadInt32(193732) <> 0
                    lblSection3.Visible = ResourceReader.ReadInt32(193736) <> 0
                    lblSection4.Visible = ResourceReader.ReadInt32(193740) <> 0
                    txtPaymentMethod.Text = objInvoice.cboPaymentMethod.Text
                    txtChequeNo.Text = objInvoice.txtChequeNo.Text
                    lblPaymentMethod.Visible = ResourceReader.ReadInt32(193744) <> 0
                    lblChequeNo.Visible = ResourceReader.ReadInt32(193748) <> 0
                Case 4
                    lblSection1.Visible = ResourceReader.ReadInt32(193752) <> 0
                    lblSection2.Visible = ResourceReader.ReadInt32(193756) <> 0
                    lblSection3.Visible = ResourceReader.ReadInt32(193760) <> 0
                    lblSection4.Visible = ResourceReader.ReadInt32(193764) <> 0
                    txtPaymentMethod.Text = objInvoice.cboPaymentMethod.Text
                    txtChequeNo.Text = objInvoice.txtChequeNo.Text
                    lblPaymentMethod.Visible = ResourceReader.ReadInt32(193768) <> 0
                    lblChequeNo.Visible = ResourceReader.ReadInt32(193772) <> 0
            End Select

            ' The payer name is copied whatever the show-amounts and show-remarks settings are.
            txtReceivedFrom.Text = objInvoice.txtReceivedFrom.Text

            ' Logo
            rst = RecordStore.Defaults.ShowLogo
            If rst Then
                ' The path is the MessageText prefix joined directly to the file name, so the
                ' prefix must already end with any separator. Checking existence first keeps
                ' FromFile from failing on a missing file, and each of the three outcomes reads
                ' its own visibility flag.
                blnFound = File.Exists(DatabaseModule.MessageText & RecordStore.Defaults.LogoFile)
                If blnFound Then
                    picLogo.Image = Image.FromFile(DatabaseModule.MessageText & RecordStore.Defaults.LogoFile)
                    picLogo.Visible = ResourceReader.ReadInt32(193776) <> 0
                Else
                    picLogo.Visible = ResourceReader.ReadInt32(193780) <> 0
                End If
            Else
                picLogo.Visible = ResourceReader.ReadInt32(193784) <> 0
            End If

            ' Stamp
            blnFound = RecordStore.Defaults.ShowStamp
            If blnFound Then
                ' Follows the same exists-then-load pattern as the logo, with its own three
                ' visibility flags.
                rst = File.Exists(DatabaseModule.MessageText & RecordStore.Defaults.StampFile)
                If rst Then
                    picStamp.Image = Image.FromFile(DatabaseModule.MessageText & RecordStore.Defaults.StampFile)
                    picStamp.Visible = ResourceReader.ReadInt32(193788) <> 0
                Else
                    picStamp.Visible = ResourceReader.ReadInt32(193792) <> 0
                End If
            Else
                picStamp.Visible = ResourceReader.ReadInt32(193796) <> 0
            End If

            ' Registration No
            blnFound = RecordStore.Defaults.ShowRegNo
            If blnFound Then
                ' The label text and font are set only when the blank-or-not state of RegNo
                ' matches the stored flag; otherwise the designer's label stays unchanged.
                rst = ((RecordStore.Defaults.RegNo.Trim() = "") = (ResourceReader.ReadInt32(193808) <> 0))
                If rst Then
                    lblRegNo.Text = StringTable2.GetString(303845) & RecordStore.Defaults.RegNo & StringTable2.GetString(24774)
                    lblRegNo.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(193812))
                End If
            End If

            ' Tax Registration No
            blnFound = RecordStore.Defaults.ShowGstNo
            If blnFound Then
                ' Unlike the registration number, the tax number is written whenever it is
                ' enabled, even if it is blank.
                lblGstNo.Text = StringTable2.GetString(303845) & RecordStore.Defaults.GstNo & StringTable2.GetString(24774)
                lblGstNo.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(193816))
            End If

            ' Print Date
            blnFound = RecordStore.Defaults.ShowPrintDate
            If blnFound Then
                ' The print date appears only when the setting is on and the form's date checkbox
                ' is ticked; it takes the picker value in the string-table date format.
                rst = ReportContext.ActiveDocument.InvoiceDetail._dateInvoiceCheckBox.Checked
                If rst Then
                    lblPrintDate.Text = Format(ReportContext.ActiveDocument.InvoiceDetail._dateInvoicePicker.Value, StringTable2.GetString(22572))
                    lblPrintDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(193820))
                End If
            End If

            ' The receipt date depends only on the form's date checkbox, not on ShowPrintDate, and
            ' uses the same date format.
            blnFound = ReportContext.ActiveDocument.InvoiceDetail._dateInvoiceCheckBox.Checked
            If blnFound Then
                lblReceiptDate.Text = Format(ReportContext.ActiveDocument.InvoiceDetail._dateInvoicePicker.Value, StringTable2.GetString(22572))
                lblReceiptDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(193824))
            End If

            objInvoice = InvoiceDetailFormHolder.Form
        End If

        ' Company Name
        lblCompanyName.Text = "" & RecordStore.Defaults.CompanyName

        ' Title
        receiptType = ReportContext.ActiveDocument.InvoiceDetail.cmbInvoiceType.SelectedIndex
        ' ReportContext.ActiveDocument.InvoiceDetail is read on both branches, so an active invoice form
        ' must exist even when the reference is empty.
        blnFound = receiptType = ResourceReader.ReadInt32(193828)
        ' Comparing the invoice type index with a stored value picks one of two title prefixes;
        ' both wrap the invoice id the same way.
        If blnFound Then
            lblTitle.Text = StringTable2.GetString(323279) & ReportContext.ActiveDocument.InvoiceDetail._invoiceIdTextBox.Text & StringTable2.GetString(10647)
        Else
            lblTitle.Text = StringTable2.GetString(295544) & ReportContext.ActiveDocument.InvoiceDetail._invoiceIdTextBox.Text & StringTable2.GetString(10647)
        End If

        ' Note
        txtNote.Text = "" & RecordStore.Defaults.ReceiptNote.Trim()

        ' The signature note uses the alternate note when its emptiness matches the stored flag
        ' and otherwise repeats the main receipt note.
        blnFound = ((RecordStore.Defaults.ReceiptNoteAlt = "") = (ResourceReader.ReadInt32(193840) <> 0))
        If blnFound Then
            txtSignNote.Text = "" & RecordStore.Defaults.ReceiptNoteAlt.Trim()
        Else
            txtSignNote.Text = "" & RecordStore.Defaults.ReceiptNote.Trim()
        End If

        ' Receipt Reference
        lblReceiptRef.Text = StringTable2.GetString(326240) & ReportContext.ActiveDocument.InvoiceDetail._invoiceIdTextBox.Text & StringTable2.GetString(10647)
    End Sub

End Class
