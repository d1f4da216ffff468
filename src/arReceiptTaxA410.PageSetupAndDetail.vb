' Builds a printed receipt with ActiveReports from the invoice detail form's current state. At
' ReportStart, SetupPage sets margins, orientation and paper size and blanks the text fields.
' FormatDetail then fires for each detail row and reads the form's item grid at the row held in
' _columnIndex. The shared fields _columnIndex and _amountTotal carry state between detail rows:
' one is the grid cursor, the other the running amount total.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Drawing.Printing
Imports Support

Partial Public Class arReceiptTaxA410
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs once before any detail row, so page settings are fixed before layout begins.
    ''' </summary>
    Private Sub SetupPage(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        With Me.PageSettings
            .Margins.Top = CmToInch(ResourceReader.ReadSingle(277176))
            .Margins.Bottom = CmToInch(ResourceReader.ReadSingle(277180))
            .Margins.Left = CmToInch(ResourceReader.ReadSingle(277184))
            .Margins.Right = CmToInch(ResourceReader.ReadSingle(277188))
            .Orientation = CType(ResourceReader.ReadInt32(277192), PageOrientation)
            ' Index 0 gives Letter and 1 gives Legal. Index 2 gives Custom, with a stored height
            ' and width. Any other index, including -1 for no selection, leaves PaperKind as it
            ' was.
            Select Case frmInvoiceDetail.cboPaperSize.SelectedIndex
                Case 0
                    .PaperKind = PaperKind.Letter
                Case 1
                    .PaperKind = PaperKind.Legal
                Case 2
                    .PaperKind = PaperKind.Custom
                    .PaperHeight = CmToInch(ResourceReader.ReadSingle(277208))
                    .PaperWidth = CmToInch(ResourceReader.ReadSingle(277212))
            End Select
        End With
        ' Blanks every field before the first detail row is formatted; FormatDetail refills the
        ' line fields for each row.
        Me.txtField01.Text = ""
        Me.txtField02.Text = ""
        Me.txtField03.Text = ""
        Me.txtField04.Text = ""
        Me.txtField05.Text = ""
        Me.txtField06.Text = ""
        Me.txtField07.Text = ""
        Me.txtField08.Text = ""
        Me.txtField09.Text = ""
        Me.txtField10.Text = ""
        Me.txtField11.Text = ""
        Me.txtField12.Text = ""
        Me.txtField13.Text = ""
        Me.txtField14.Text = ""
        Me.txtField15.Text = ""
        Me.txtField16.Text = ""
        Me.txtField17.Text = ""
        Me.txtField18.Text = ""
        Me.txtField19.Text = ""
        Me.txtField20.Text = ""
        Me.txtField21.Text = ""
        Me.txtLineNo.Text = ""
        Me.txtDescription.Text = ""
        Me.txtRate.Text = ""
        Me.txtQuantity.Text = ""
        Me.txtPrice.Text = ""
        Me.txtAmount.Text = ""
        Me.txtDetailNote.Text = ""
        Me.txtUnit.Text = ""
        Me.txtCaption.Text = StringTable2.GetString(232)
        Me.lblHeader.Text = frmInvoiceDetail.txtReceiptTitle.Text.Trim
    End Sub

    ''' <summary>
    ''' The grid row is chosen by _columnIndex rather than by the report's own data, so that field
    ''' must point at the first wanted row before the report runs.
    ''' </summary>
    Private Sub FormatDetail(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailSection.Format
        Me.txtLineNo.Text = _lineCount & StringTable2.GetString(3425)
        With frmInvoiceDetail
            ' With item code shown, the description joins two cells with a separator string;
            ' otherwise it uses a single cell. Both paths are trimmed and upper-cased.
            If .chkShowItemCode.Checked Then
                Me.txtDescription.Text = UCase(Trim(.dgvItems.Rows(_columnIndex).Cells(ResourceReader.ReadInt32(277216)).Value.ToString)) & StringTable2.GetString(69588) & UCase(Trim(.dgvItems.Rows(_columnIndex).Cells(ResourceReader.ReadInt32(277220)).Value.ToString))
            Else
                Me.txtDescription.Text = UCase(Trim(.dgvItems.Rows(_columnIndex).Cells(ResourceReader.ReadInt32(277224)).Value.ToString))
            End If
            ' Serial text is appended only when this cell is non-empty and chkShowSerial is
            ' checked.
            If UCase(Trim(.dgvItems.Rows(_columnIndex).Cells(ResourceReader.ReadInt32(277228)).Value.ToString)) <> "" Then
                If .chkShowSerial.Checked Then
                    Me.txtDescription.Text = Me.txtDescription.Text & StringTable2.GetString(130359) & UCase(Trim(.dgvItems.Rows(_columnIndex).Cells(ResourceReader.ReadInt32(277244)).Value.ToString))
                End If
            End If
            Me.txtRate.Text = Format(Val(.dgvItems.Rows(_columnIndex).Cells(ResourceReader.ReadInt32(277248)).Value.ToString), StringTable2.GetString(9062))
            Me.txtUnit.Text = UCase(Trim(.dgvItems.Rows(_columnIndex).Cells(ResourceReader.ReadInt32(277252)).Value.ToString))
        End With
        If frmInvoiceDetail.chkShowPrices.Checked Then
            With frmInvoiceDetail
                Me.txtQuantity.Text = Format(Val(.dgvItems.Rows(_columnIndex).Cells(ResourceReader.ReadInt32(277256)).Value.ToString), StringTable2.GetString(9062))
                ' The tax-inclusive option picks which grid cell and format supply the unit price.
                If .optTaxInclusive.Checked Then
                    Me.txtPrice.Text = Format(Val(.dgvItems.Rows(_columnIndex).Cells(ResourceReader.ReadInt32(277260)).Value.ToString), StringTable2.GetString(9062))
                Else
                    Me.txtPrice.Text = Trim(Format(.dgvItems.Rows(_columnIndex).Cells(ResourceReader.ReadInt32(277264)).Value.ToString, StringTable2.GetString(10647)))
                End If
                Me.txtAmount.Text = Format(Val(.dgvItems.Rows(_columnIndex).Cells(ResourceReader.ReadInt32(277268)).Value.ToString), StringTable2.GetString(9062))
            End With
            ' The total is parsed back from the formatted amount text, so it adds the value as
            ' printed; rows with prices hidden add nothing.
            _amountTotal += CDbl(Me.txtAmount.Text)
        Else
            With frmInvoiceDetail
                ' With prices hidden, quantity, price and amount all show the same placeholder
                ' text from the form.
                Me.txtQuantity.Text = .txtNoPriceText.Text
                Me.txtPrice.Text = .txtNoPriceText.Text
                Me.txtAmount.Text = .txtNoPriceText.Text
            End With
        End If
        ' Moves the cursor by a stored step, so the next Format call reads the next grid row.
        _columnIndex = _columnIndex + ResourceReader.ReadInt32(277272)
    End Sub

End Class
