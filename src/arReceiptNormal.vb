' Fills a receipt report's header and detail sections from the invoice detail form that
' ReportContext.ActiveDocument currently holds. FormatDetail runs once per detail row and reads
' the grid row at _rowCount, then advances that index, so rows are taken in order. FormatHeader
' fills the total, amount in words, note, logo, caption and date, and clears them while txtPage is
' still blank. The two handlers share _rowCount, the running total and the cached logo.
Imports System.IO
Imports Support

Partial Public Class arReceiptNormal
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Assigned nowhere in the shown code, so txtPage shows whatever value it holds when a detail
    ''' row is formatted.
    ''' </summary>
    Private _currentPage As Integer
    Private _runningTotal As Double
    ''' <summary>
    ''' Index of the next dgvItems row to print; FormatDetail reads every cell at this index and
    ''' then advances it.
    ''' </summary>
    Private _rowCount As Integer
    ' The logo file, read once per report run and shown on every page.
    Private _logo As Image

    Private Sub FormatDetail(ByVal sender As Object, ByVal e As EventArgs) Handles DetailSection.Format
        txtPage.Text = CStr(_currentPage) & StringTable2.GetString(3425)
        With ReportContext.ActiveDocument.frmInvoiceDetail
            If .chkCombineDescription.Checked Then
                ' Joins two grid cells with a separator string; without the checkbox, only a
                ' single cell supplies the description.
                txtDescription.Text = Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(225368)).Value)) & StringTable2.GetString(69588) & Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(225372)).Value))
            Else
                txtDescription.Text = Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(225376)).Value))
            End If
            ' The note is appended only when this cell is non-blank after trimming and
            ' chkAppendNote is checked; either condition alone leaves the description unchanged.
            If Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(225380)).Value)) <> "" Then
                If .chkAppendNote.Checked Then
                    txtDescription.Text = txtDescription.Text & StringTable2.GetString(130359) & Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(225396)).Value))
                End If
            End If
            txtQuantity.Text = Format(CDbl(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(225400)).Value), StringTable2.GetString(9062))
            txtUnit.Text = Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(225404)).Value))
        End With
        If ReportContext.ActiveDocument.frmInvoiceDetail.chkShowRates.Checked Then
            With ReportContext.ActiveDocument.frmInvoiceDetail
                txtRate.Text = Format(CDbl(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(225408)).Value), StringTable2.GetString(9062))
                If ReportContext.ActiveDocument.frmInvoiceDetail.rbTaxPercent.Checked Then
                    txtTaxRate.Text = Format(CDbl(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(225412)).Value), StringTable2.GetString(9062))
                Else
                    ' The raw cell value is concatenated with a suffix before conversion, so this
                    ' branch applies no number format.
                    txtTaxRate.Text = CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(225416)).Value & StringTable2.GetString(10647))
                End If
                txtAmount.Text = Format(CDbl(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(225420)).Value), StringTable2.GetString(9062))
            End With
            ' Re-parses the formatted amount text rather than the cell, so the total accumulates
            ' the value after formatting, such as rounding to the format's decimals.
            _runningTotal += CDbl(txtAmount.Text)
        Else
            With ReportContext.ActiveDocument.frmInvoiceDetail
                ' With rates hidden, all three money fields show the form's placeholder text and
                ' the running total stays unchanged.
                txtRate.Text = .txtEmptyValue.Text
                txtTaxRate.Text = .txtEmptyValue.Text
                txtAmount.Text = .txtEmptyValue.Text
            End With
        End If
        ' Advances only after every field has been read, so each detail event reads one consistent
        ' row.
        _rowCount += ResourceReader.ReadInt32(225424)
    End Sub

    Private Sub FormatHeader(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeaderSection.Format
        ' txtPage is set only in FormatDetail, so this branch blanks the totals until a detail row
        ' has been formatted.
        If txtPage.Text = "" Then
            With ReportContext.ActiveDocument.frmInvoiceDetail
                txtTotal.Text = ""
                txtAmountInWords.Text = ""
                txtNote.Text = ""
            End With
        Else
            With ReportContext.ActiveDocument.frmInvoiceDetail
                If .chkShowRates.Checked Then
                    txtTotal.Text = Format(CDbl(.txtTotal.Text), StringTable2.GetString(9062))
                    ' Converts the formatted total back to a number, so the words follow the
                    ' displayed value, not the form's raw text.
                    txtAmountInWords.Text = StringDateHelpers.ConvertCharacterSet(CStr(CDbl(txtTotal.Text)))
                Else
                    txtTotal.Text = .txtEmptyValue.Text.Trim()
                    txtAmountInWords.Text = ""
                End If
                If .chkShowNote.Checked Then
                    txtNote.Text = "" & Trim(.txtNote.Text).Replace(StringTable2.GetString(232), "")
                Else
                    txtNote.Text = ""
                End If
                If RecordStore.Product.ShowLogo Then
                    If File.Exists(DatabaseModule.MessageText & RecordStore.Product.LogoFile) Then
                        If _logo Is Nothing Then
                            ' Copying into a new Bitmap and disposing the loaded image lets
                            ' Image.FromFile release its lock on the file; later headers reuse
                            ' _logo without touching the disk.
                            Using loadedLogo As Image = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.LogoFile)
                                _logo = New Bitmap(loadedLogo)
                            End Using
                        End If
                        picLogo.Image = _logo
                        picLogo.Visible = ResourceReader.ReadInt32(225436) <> 0
                    Else
                        picLogo.Visible = ResourceReader.ReadInt32(225440) <> 0
                    End If
                Else
                    picLogo.Visible = ResourceReader.ReadInt32(225444) <> 0
                End If
                If RecordStore.Product.ShowCaption Then
                    lblCaption.Text = StringTable2.GetString(303845) & RecordStore.Product.Caption & StringTable2.GetString(24774)
                    Dim oldCaptionFont As Font = lblCaption.Font
                    lblCaption.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(225448))
                    ' The old font is disposed only after the label holds the new one, so the
                    ' label never refers to a disposed font.
                    If oldCaptionFont IsNot Nothing Then oldCaptionFont.Dispose()
                End If
                If RecordStore.Product.ShowDate Then
                    If ReportContext.ActiveDocument.frmInvoiceDetail.chkShowDate.Checked Then
                        lblDate.Text = Format(ReportContext.ActiveDocument.frmInvoiceDetail.dtpDate.Value, StringTable2.GetString(22572))
                        Dim oldDateFont As Font = lblDate.Font
                        lblDate.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(225452))
                        If oldDateFont IsNot Nothing Then oldDateFont.Dispose()
                    End If
                End If
            End With
        End If
    End Sub
End Class
