' At report start, sets the page margins, orientation and paper size from stored values, blanks
' the header and detail text boxes, and sets the title from the invoice form. Each Detail1 Format
' event then fills one detail line from the grid row at index _intCounter and advances that index.
' When prices are shown, each printed amount is also added to _doubleState, so the class's fields
' carry the row position and a running total across Format calls.
Imports System.Drawing.Printing
Imports Support
Partial Public Class arReceiptA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub ConfigurePage(sender As Object, e As EventArgs) Handles Me.ReportStart
        With PageSettings
            ' The stored values pass through CmToInch before they are assigned to the page
            ' settings.
            .Margins.Left = CmToInch(ResourceReader.ReadSingle(181704))
            .Margins.Right = CmToInch(ResourceReader.ReadSingle(181708))
            .Margins.Top = CmToInch(ResourceReader.ReadSingle(181712))
            .Margins.Bottom = CmToInch(ResourceReader.ReadSingle(181716))
            .Orientation = CType(ResourceReader.ReadInt32(181720), DataDynamics.ActiveReports.Document.PageOrientation)
            ' PaperType values other than 0, 1 and 2 leave PaperKind as it was. Case 2 also sets
            ' an explicit width and height.
            Select Case My.Forms.frmInvoiceDetail.PaperType
                Case 0
                    .PaperKind = CType(ResourceReader.ReadInt32(181724), PaperKind)
                Case 1
                    .PaperKind = CType(ResourceReader.ReadInt32(181728), PaperKind)
                Case 2
                    .PaperKind = CType(ResourceReader.ReadInt32(181732), PaperKind)
                    .PaperWidth = CmToInch(ResourceReader.ReadSingle(181736))
                    .PaperHeight = CmToInch(ResourceReader.ReadSingle(181740))
            End Select
        End With
        ' Blanking the boxes here means no design-time text shows in fields that a later Format
        ' call does not fill.
        txtHeader01.Text = ""
        txtHeader02.Text = ""
        txtHeader03.Text = ""
        txtHeader04.Text = ""
        txtHeader05.Text = ""
        txtHeader06.Text = ""
        txtHeader07.Text = ""
        txtHeader08.Text = ""
        txtHeader09.Text = ""
        txtHeader10.Text = ""
        txtHeader11.Text = ""
        txtHeader12.Text = ""
        txtHeader13.Text = ""
        txtHeader14.Text = ""
        txtHeader15.Text = ""
        txtHeader16.Text = ""
        txtHeader17.Text = ""
        txtHeader18.Text = ""
        txtHeader19.Text = ""
        txtHeader20.Text = ""
        txtHeader21.Text = ""
        txtHeader22.Text = ""
        txtHeader23.Text = ""
        txtHeader24.Text = ""
        txtRowNumber.Text = ""
        txtDescription.Text = ""
        txtQuantity.Text = ""
        txtUnitPrice.Text = ""
        txtTaxRate.Text = ""
        txtAmount.Text = ""
        txtDetail01.Text = ""
        txtUnit.Text = ""
        txtDetail02.Text = ""
        lblReceiptTitle.Text = UCase(My.Forms.frmInvoiceDetail.ReceiptTitle)
    End Sub

    Private Sub FormatDetail(sender As Object, e As EventArgs) Handles Detail1.Format
        ' The row label is _intState followed by a stored string.
        txtRowNumber.Text = _intState & StringTable2.GetString(3425)
        ' Every cell read below uses row _intCounter, so that index must point at an existing grid
        ' row each time Format fires.
        With ReportContext.ActiveDocument.InvoiceDetail
            If .ShowProductCode Then
                ' With product codes on, the description is two cells joined by a stored separator
                ' string.
                txtDescription.Text = Trim(CStr(.grdDetail.Rows(_intCounter).Cells(ResourceReader.ReadInt32(181744)).Value)) & StringTable2.GetString(69588) & Trim(CStr(.grdDetail.Rows(_intCounter).Cells(ResourceReader.ReadInt32(181748)).Value))
            Else
                txtDescription.Text = Trim(CStr(.grdDetail.Rows(_intCounter).Cells(ResourceReader.ReadInt32(181752)).Value))
            End If
            ' The note is appended only when this cell is non-blank and ShowNote is set.
            If Trim(CStr(.grdDetail.Rows(_intCounter).Cells(ResourceReader.ReadInt32(181756)).Value)) <> "" Then
                If .ShowNote Then
                    txtDescription.Text = txtDescription.Text & StringTable2.GetString(130359) & Trim(CStr(.grdDetail.Rows(_intCounter).Cells(ResourceReader.ReadInt32(181772)).Value))
                End If
            End If
            ' CDbl throws if the cell holds text that is not numeric.
            txtQuantity.Text = Format(CDbl(.grdDetail.Rows(_intCounter).Cells(ResourceReader.ReadInt32(181776)).Value), StringTable2.GetString(9062))
            txtUnit.Text = Trim(CStr(.grdDetail.Rows(_intCounter).Cells(ResourceReader.ReadInt32(181780)).Value))
        End With
        If My.Forms.frmInvoiceDetail.ShowPrice Then
            With ReportContext.ActiveDocument.InvoiceDetail
                txtUnitPrice.Text = Format(CDbl(.grdDetail.Rows(_intCounter).Cells(ResourceReader.ReadInt32(181784)).Value), StringTable2.GetString(9062))
                If My.Forms.frmInvoiceDetail.IsNumericTax Then
                    txtTaxRate.Text = Format(CDbl(.grdDetail.Rows(_intCounter).Cells(ResourceReader.ReadInt32(181788)).Value), StringTable2.GetString(9062))
                Else
                    ' For a non-numeric tax, the raw cell value is shown with a stored suffix
                    ' instead of being formatted.
                    txtTaxRate.Text = CStr(.grdDetail.Rows(_intCounter).Cells(ResourceReader.ReadInt32(181792)).Value & StringTable2.GetString(10647))
                End If
                txtAmount.Text = Format(CDbl(.grdDetail.Rows(_intCounter).Cells(ResourceReader.ReadInt32(181796)).Value), StringTable2.GetString(9062))
            End With
            ' The total adds the formatted text, not the raw cell value, so it sums the amounts as
            ' they were printed.
            _doubleState += CDbl(txtAmount.Text)
        Else
            With ReportContext.ActiveDocument.InvoiceDetail
                txtUnitPrice.Text = .BlankText
                txtTaxRate.Text = .BlankText
                txtAmount.Text = .BlankText
            End With
        End If
        ' The step is read from storage, and the next Format call reads whichever row this lands
        ' on.
        _intCounter += ResourceReader.ReadInt32(181800)
    End Sub

End Class
