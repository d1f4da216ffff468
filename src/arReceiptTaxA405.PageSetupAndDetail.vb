' Lays out an invoice-detail receipt and fills each detail row from the rows of
' frmInvoiceDetail.DgvDetalle. The ReportStart handler reads margins, orientation and paper
' settings from ResourceReader, picks the paper by the printer type chosen on the form, blanks the
' fields and sets the title and reference. The DetailSection Format handler then reads the grid
' row at _rowIndex, writes code, description, quantity, unit and amounts, adds the line total to
' _runningTotal, and advances _rowIndex for the next call.
Imports System.Drawing.Printing
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptTaxA405
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Margins are stored in centimetres and converted with CmToInch, because the page settings are
    ''' set in inches.
    ''' </summary>
    Private Sub ApplyPageSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        With Me.PageSettings
            .Margins.Top = CmToInch(ResourceReader.ReadSingle(260240))
            .Margins.Bottom = CmToInch(ResourceReader.ReadSingle(260244))
            .Margins.Left = CmToInch(ResourceReader.ReadSingle(260248))
            .Margins.Right = CmToInch(ResourceReader.ReadSingle(260252))
            .Orientation = CType(ResourceReader.ReadInt32(260256), PageOrientation)
            ' If the selected index matches none of the three cases, PaperKind is left unchanged;
            ' only the IMPRESIONFISCAL case also sets an explicit paper height and width.
            Select Case frmInvoiceDetail.CmbPrinterType.SelectedIndex
                Case enumPunterType.Horizontal
                    .PaperKind = CType(ResourceReader.ReadInt32(260260), PaperKind)
                Case enumPunterType.Fiscal
                    .PaperKind = CType(ResourceReader.ReadInt32(260264), PaperKind)
                Case enumPunterType.IMPRESIONFISCAL
                    .PaperKind = CType(ResourceReader.ReadInt32(260268), PaperKind)
                    .PaperHeight = CmToInch(ResourceReader.ReadSingle(260272))
                    .PaperWidth = CmToInch(ResourceReader.ReadSingle(260276))
            End Select
        End With
        ' Every field starts blank, so nothing shows until Format fills it for a row.
        Me.TxtCampo01.Text = ""
        Me.TxtCampo02.Text = ""
        Me.TxtCampo03.Text = ""
        Me.TxtCampo04.Text = ""
        Me.TxtCampo05.Text = ""
        Me.TxtCampo06.Text = ""
        Me.TxtCampo07.Text = ""
        Me.TxtCampo08.Text = ""
        Me.TxtCampo09.Text = ""
        Me.TxtCampo10.Text = ""
        Me.TxtCampo11.Text = ""
        Me.TxtCampo12.Text = ""
        Me.TxtCampo13.Text = ""
        Me.TxtCampo14.Text = ""
        Me.TxtCampo15.Text = ""
        Me.TxtCampo16.Text = ""
        Me.TxtCampo17.Text = ""
        Me.TxtCampo18.Text = ""
        Me.TxtCampo19.Text = ""
        Me.TxtCampo20.Text = ""
        Me.TxtCampo21.Text = ""
        Me.TxtNroPagina.Text = ""
        Me.TxtDescProd.Text = ""
        Me.TxtCantProd.Text = ""
        Me.TxtMontoProd.Text = ""
        Me.TxtMontoIvaProd.Text = ""
        Me.TxtSumCant.Text = ""
        Me.TxtCampoDetalle.Text = ""
        Me.TxtUnidProd.Text = ""
        Me.TxtCodProd.Text = ""
        Me.TxtTitulo.Text = StringTable2.GetString(232)
        Me.LblReferencia.Text = frmInvoiceDetail.TxtReferencia.Text.Trim()
    End Sub

    ''' <summary>
    ''' Needs _rowIndex to point at an existing grid row; Rows(_rowIndex) throws once it passes the
    ''' last row.
    ''' </summary>
    Private Sub FormatDetailRow(ByVal sender As Object, ByVal e As EventArgs) Handles DetailSection.Format
        ' The page number is joined to a suffix taken from the string table.
        Me.TxtNroPagina.Text = _pageNumber & StringTable2.GetString(3425)

        'PRODUCTOS
        With frmInvoiceDetail
            Me.TxtCodProd.Text = Trim(CStr(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260280)).Value))
            Me.TxtDescProd.Text = Trim(CStr(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260284)).Value))
            Me.TxtCantProd.Text = Format(CDbl(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260288)).Value), StringTable2.GetString(9062))
            Me.TxtUnidProd.Text = Trim(CStr(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260292)).Value))
            ' Extra text is appended to the description only when this cell is non-blank and the
            ' form's additional-detail box is checked.
            If Trim(CStr(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260296)).Value)) <> "" Then
                If .ChkDetalleAdicional.Checked Then Me.TxtDescProd.Text = Me.TxtDescProd.Text & StringTable2.GetString(130359) & Trim(CStr(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260312)).Value))
            End If
        End With

        ' With amounts hidden, all three amount boxes show the form's TxtSinMonto text and
        ' _runningTotal is not changed.
        If frmInvoiceDetail.ChkMostrarMontos.Checked Then
            With frmInvoiceDetail
                Me.TxtMontoProd.Text = Format(CDbl(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260316)).Value), StringTable2.GetString(9062))
                ' The tax is either read from its own cell or computed as a product of two cells,
                ' divided by a resource divisor and multiplied by a third cell.
                If frmInvoiceDetail.ChkMontoIva.Checked Then
                    Me.TxtMontoIvaProd.Text = Format(CDbl(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260320)).Value), StringTable2.GetString(9062))
                Else
                    ' The computed tax is formatted like the stored one; the next step reads it
                    ' back with CDbl.
                    Me.TxtMontoIvaProd.Text = Format(CDbl(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260324)).Value) * CDbl(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260328)).Value) / ResourceReader.ReadDouble(260332) * CDec(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260340)).Value), StringTable2.GetString(9062))
                End If
                ' The line total adds the tax as shown, after Format has rounded it, rather than
                ' the raw product. The same rounded total is then parsed back with CDbl and added
                ' to _runningTotal.
                Me.TxtSumCant.Text = Format(CDbl(.DgvDetalle.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(260344)).Value) + CDbl(Me.TxtMontoIvaProd.Text), StringTable2.GetString(9062))
            End With

            'SUMA TOTAL
            _runningTotal += CDbl(Me.TxtSumCant.Text)
        Else
            With frmInvoiceDetail
                Me.TxtMontoProd.Text = .TxtSinMonto.Text
                Me.TxtMontoIvaProd.Text = .TxtSinMonto.Text
                Me.TxtSumCant.Text = .TxtSinMonto.Text
            End With
        End If
        ' This step is what moves the next Format call onto the next grid row.
        _rowIndex += ResourceReader.ReadInt32(260348)
    End Sub

End Class
