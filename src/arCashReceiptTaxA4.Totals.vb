' Fills the receipt's page footer each time it is formatted, reading amounts and choices from the
' open frmCashDetail form and settings from RecordStore.Product. An empty txtNumber selects a
' branch that blanks the amount and text fields; otherwise amounts are reformatted, the net amount
' is computed, and the logo, seal, tax ID, phone and print date are applied. Code after that
' branch runs in both cases and sets the company name, customer, notes, payment date and the
' payment-type marks. The logoImage and sealImage fields carry loaded images from one footer to
' the next. The net amount reads back the report's own already-formatted text, so those amounts
' must be set before it.
Imports System.IO
Imports presentacion
Imports Support

Partial Public Class arCashReceiptTaxA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ' Each image file is read once per report run and shown on every page.
    Private logoImage As Image
    Private sealImage As Image

#Region "Events"

    ''' <summary>
    ''' Runs on every Format of PageFooter1, so each page's footer is rebuilt. It reads
    ''' frmCashDetail directly, which means the form must still hold its values while the report
    ''' renders.
    ''' </summary>
    Private Sub FillFromCashDetail(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles PageFooter1.Format

        ' The blank branch touches only these text fields; marks, images and reference keep
        ' whatever they held, apart from what the shared code after End If sets.
        If Me.txtNumber.Text = "" Then
            With frmCashDetail
                Me.txtSubtotal.Text = ""
                Me.txtIRRetention.Text = ""
                Me.txtNetAmount.Text = ""
                Me.txtSubtotal.Text = ""
                Me.txtIRRetention.Text = ""
                Me.txtIVARetention.Text = ""
                Me.txtNetAmount.Text = ""
                Me.txtMunicipalRetention.Text = ""
                Me.txtTotalPaid.Text = ""
                Me.txtAmountInWords.Text = ""
                Me.txtNotes.Text = ""
                Me.txtConcept.Text = ""
            End With
        Else
            With frmCashDetail
                ' CDbl raises an exception on empty or non-numeric form text, so every amount
                ' field on the form must hold a number here. All amounts share one format string.
                Me.txtSubtotal.Text = Format(CDbl(.txtSubtotal.Text), StringTable2.GetString(9062))
                Me.txtIRRetention.Text = Format(CDbl(.txtIRAmount.Text), StringTable2.GetString(9062))
                Me.lblIRRate.Text = StringTable2.GetString(295484) & .txtIRRate.Text & StringTable2.GetString(10647)
                Me.txtIVARetention.Text = Format(CDbl(.txtIVARetention.Text), StringTable2.GetString(9062))
                Me.txtMunicipalRetention.Text = Format(CDbl(.txtMunicipalAmount.Text), StringTable2.GetString(9062))
                ' Municipal retention is subtracted only when RetentionMode matches the stored
                ' value. With subtotal 1000, IR 20, IVA 150 and municipal 10, this gives 820 in
                ' that mode and 830 otherwise. The operands are parsed back from the formatted
                ' text set above, so that format must produce text CDbl can read.
                If RecordStore.Product.RetentionMode = ResourceReader.ReadInt32(153664) Then
                    Me.txtNetAmount.Text = Format(CDbl(Me.txtSubtotal.Text) - CDbl(Me.txtIRRetention.Text) - CDbl(Me.txtIVARetention.Text) - CDbl(Me.txtMunicipalRetention.Text), StringTable2.GetString(9062))
                Else
                    Me.txtNetAmount.Text = Format(CDbl(Me.txtSubtotal.Text) - CDbl(Me.txtIRRetention.Text) - CDbl(Me.txtIVARetention.Text), StringTable2.GetString(9062))
                End If
                Me.txtTotalPaid.Text = Format(CDbl(.txtTotalPaid.Text), StringTable2.GetString(9062))
                ' The words come from TotalPaid's formatted text, parsed to Double and turned back
                ' into a plain string before conversion.
                Me.txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(Me.txtTotalPaid.Text)))
                If .chkConcept.Checked Then
                    Me.txtConcept.Text = "" & Replace(Trim(.txtConcept.Text), StringTable2.GetString(232), "")
                Else
                    Me.txtConcept.Text = ""
                End If
                Me.txtNotes.Text = ""
                ' These visibilities last only when the payment type index is outside 0 to 4,
                ' because the Select Case below overwrites all four marks for those indices.
                Me.lblMark1.Visible = ResourceReader.ReadInt32(153668) <> 0
                Me.lblMark2.Visible = ResourceReader.ReadInt32(153672) <> 0
                Me.lblMark3.Visible = ResourceReader.ReadInt32(153676) <> 0
                Me.lblMark4.Visible = ResourceReader.ReadInt32(153680) <> 0
                Me.txtReference.Text = ""
                If .chkConcept.Checked Then
                    Me.txtConcept.Text = "" & Replace(Trim(.txtConcept.Text), StringTable2.GetString(232), "")
                Else
                    Me.txtConcept.Text = ""
                End If
                ' Each of the three outcomes (shown, file missing, not shown) reads its own stored
                ' visibility value. The picture is assigned only when the file exists under
                ' DatabaseModule.MessageText.
                If RecordStore.Product.ShowLogo Then
                    If File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                        ' The image is loaded on the first footer that finds the file and is
                        ' reused by later footers without being read again.
                        If logoImage Is Nothing Then logoImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                        Me.picLogo.Image = logoImage
                        Me.picLogo.Visible = ResourceReader.ReadInt32(153684) <> 0
                    Else
                        Me.picLogo.Visible = ResourceReader.ReadInt32(153688) <> 0
                    End If
                Else
                    Me.picLogo.Visible = ResourceReader.ReadInt32(153692) <> 0
                End If
                If RecordStore.Product.ShowSeal Then
                    If File.Exists(DatabaseModule.MessageText & RecordStore.Product.SealFile) Then
                        If sealImage Is Nothing Then sealImage = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.SealFile)
                        Me.picSeal.Image = sealImage
                        Me.picSeal.Visible = ResourceReader.ReadInt32(153696) <> 0
                    Else
                        Me.picSeal.Visible = ResourceReader.ReadInt32(153700) <> 0
                    End If
                Else
                    Me.picSeal.Visible = ResourceReader.ReadInt32(153704) <> 0
                End If
                If RecordStore.Product.ShowTaxId Then
                    ' A blank TaxNumber leaves the label's text and font as they were.
                    If Trim(RecordStore.Product.TaxNumber) <> "" Then
                        Me.lblTaxId.Text = StringTable2.GetString(303845) & RecordStore.Product.TaxNumber & StringTable2.GetString(24774)
                        ' The old font is kept, the new one is assigned, and only then is the old
                        ' one disposed, so the label never holds a disposed font. The same pattern
                        ' repeats for phone, print date and payment date.
                        Dim oldTaxIdFont As Font = Me.lblTaxId.Font
                        Me.lblTaxId.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(153720))
                        If oldTaxIdFont IsNot Nothing Then oldTaxIdFont.Dispose()
                    End If
                End If
                If RecordStore.Product.ShowPhone Then
                    Me.lblPhone.Text = StringTable2.GetString(303845) & RecordStore.Product.Phone & StringTable2.GetString(24774)
                    Dim oldPhoneFont As Font = Me.lblPhone.Font
                    Me.lblPhone.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(153724))
                    If oldPhoneFont IsNot Nothing Then oldPhoneFont.Dispose()
                End If
                If RecordStore.Product.ShowPrintDate Then
                    Me.lblPrintDate.Text = Format(frmCashDetail.dtpEntryDate.Value, StringTable2.GetString(22572))
                    Dim oldPrintDateFont As Font = Me.lblPrintDate.Font
                    Me.lblPrintDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(153728))
                    If oldPrintDateFont IsNot Nothing Then oldPrintDateFont.Dispose()
                End If
            End With
        End If
        ' From here on, the code runs for both the blank and the filled branch.
        If RecordStore.Product.CompanyName <> "" Then
            Me.lblCompanyName.Text = "" & RecordStore.Product.CompanyName
        Else
            Me.lblCompanyName.Text = StringTable2.GetString(303848)
        End If
        Me.lblReceivedFrom.Text = StringTable2.GetString(295544) & frmCashDetail.txtCustomer.Text & StringTable2.GetString(10647)
        ' This replaces whatever txtNotes was set to above, so the notes always come from
        ' ReceiptNotes.
        Me.txtNotes.Text = "" & Trim(RecordStore.Product.ReceiptNotes)
        ' Below the stored index threshold, the payment date text is left unchanged, but its font
        ' is still replaced on every page.
        If frmCashDetail.cboPaymentType.SelectedIndex > ResourceReader.ReadInt32(153744) Then
            Me.lblPaymentDate.Text = Format(frmCashDetail.dtpEntryDate.Value, StringTable2.GetString(22572))
        End If
        Dim oldPaymentDateFont As Font = Me.lblPaymentDate.Font
        Me.lblPaymentDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(153748))
        If oldPaymentDateFont IsNot Nothing Then oldPaymentDateFont.Dispose()
        With frmCashDetail
            ' Indices 2 to 4 also copy the bank and account from the form and set their labels'
            ' visibility. Indices 0 and 1 leave those fields untouched. An index outside 0 to 4,
            ' such as -1 when nothing is selected, matches no case.
            Select Case .cboPaymentType.SelectedIndex
                Case 0
                    Me.lblMark1.Visible = ResourceReader.ReadInt32(153752) <> 0
                    Me.lblMark2.Visible = ResourceReader.ReadInt32(153756) <> 0
                    Me.lblMark3.Visible = ResourceReader.ReadInt32(153760) <> 0
                    Me.lblMark4.Visible = ResourceReader.ReadInt32(153764) <> 0
                Case 1
                    Me.lblMark1.Visible = ResourceReader.ReadInt32(153768) <> 0
                    Me.lblMark2.Visible = ResourceReader.ReadInt32(153772) <> 0
                    Me.lblMark3.Visible = ResourceReader.ReadInt32(153776) <> 0
                    Me.lblMark4.Visible = ResourceReader.ReadInt32(153780) <> 0
                Case 2
                    Me.lblMark1.Visible = ResourceReader.ReadInt32(153784) <> 0
                    Me.lblMark2.Visible = ResourceReader.ReadInt32(153788) <> 0
                    Me.lblMark3.Visible = ResourceReader.ReadInt32(153792) <> 0
                    Me.lblMark4.Visible = ResourceReader.ReadInt32(153796) <> 0
                    Me.txtBank.Text = .cboBank.Text
                    Me.txtAccount.Text = .txtAccount.Text
                    Me.lblBank.Visible = ResourceReader.ReadInt32(153800) <> 0
                    Me.lblAccount.Visible = ResourceReader.ReadInt32(153804) <> 0
                Case 3
                    Me.lblMark1.Visible = ResourceReader.ReadInt32(153808) <> 0
                    Me.lblMark2.Visible = ResourceReader.ReadInt32(153812) <> 0
                    Me.lblMark3.Visible = ResourceReader.ReadInt32(153816) <> 0
                    Me.lblMark4.Visible = ResourceReader.ReadInt32(153820) <> 0
                    Me.txtBank.Text = .cboBank.Text
                    Me.txtAccount.Text = .txtAccount.Text
                    Me.lblBank.Visible = ResourceReader.ReadInt32(153824) <> 0
                    Me.lblAccount.Visible = ResourceReader.ReadInt32(153828) <> 0
                Case 4
                    Me.lblMark1.Visible = ResourceReader.ReadInt32(153832) <> 0
                    Me.lblMark2.Visible = ResourceReader.ReadInt32(153836) <> 0
                    Me.lblMark3.Visible = ResourceReader.ReadInt32(153840) <> 0
                    Me.lblMark4.Visible = ResourceReader.ReadInt32(153844) <> 0
                    Me.txtBank.Text = .cboBank.Text
                    Me.txtAccount.Text = .txtAccount.Text
                    Me.lblBank.Visible = ResourceReader.ReadInt32(153848) <> 0
                    Me.lblAccount.Visible = ResourceReader.ReadInt32(153852) <> 0
            End Select
            ' When the index is at or below the threshold, txtReference keeps its value: the
            ' filled branch left it empty, while the blank branch never sets it.
            If frmCashDetail.cboPaymentType.SelectedIndex > ResourceReader.ReadInt32(153856) Then
                Me.txtReference.Text = .txtReference.Text
            End If
        End With
    End Sub
#End Region

End Class
