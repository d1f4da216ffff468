' Fills the receipt report's totals, payment, header and footer controls when the report starts,
' reading from the invoice-detail form reached through ReportContext.ActiveDocument.InvoiceDetail
' and from RecordStore.Product. The text in txtNumeroRecibo decides whether the totals are blanked
' or filled. Filled totals are either formatted amounts or one placeholder text, depending on
' chkMostrarValores. After that branch, the company name, document number and addresses are set on
' every run. Flags and selector values come from ResourceReader, and labels and format patterns
' come from StringTable2.
Imports System.IO
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptA407
    Inherits ActiveReport

    ''' <summary>
    ''' Runs on the report's ReportStart event, so every control value set here is in place before
    ''' any section is rendered.
    ''' </summary>
    Private Sub HandleReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        ' StrComp returns -1, 0 or 1 when comparing the receipt number with an empty string. Both
        ' the compare mode and the result that selects the blanking branch are read from
        ' ResourceReader.
        If StrComp(txtNumeroRecibo.Text, "", If(ResourceReader.ReadInt32(208180) <> 0, CompareMethod.Text, CompareMethod.Binary)) = ResourceReader.ReadInt32(208184) Then
            With ReportContext.ActiveDocument.InvoiceDetail
                txtSubtotal.Text = ""
                txtDescuento.Text = ""
                txtNeto.Text = ""
                txtSubtotal.Text = ""
                txtDescuento.Text = ""
                txtRetencion.Text = ""
                txtNeto.Text = ""
                txtOtrosDescuentos.Text = ""
                txtTotal.Text = ""
                txtTotalLetras.Text = ""
                txtDireccionMatriz.Text = ""
                txtConcepto.Text = ""
            End With
        Else
            With ReportContext.ActiveDocument.InvoiceDetail
                If .chkMostrarValores.Checked Then
                    ' CDbl parses the form's text, so non-numeric input throws and stops this
                    ' handler. Every amount uses the same StringTable2 pattern, 9062.
                    txtSubtotal.Text = Format(CDbl(.txtSubtotal.Text), StringTable2.GetString(9062))
                    txtDescuento.Text = Format(CDbl(.txtValorDescuento.Text), StringTable2.GetString(9062))
                    lblPorcentaje.Text = StringTable2.GetString(295484) & .txtPorcentaje.Text & StringTable2.GetString(10647)
                    txtRetencion.Text = Format(CDbl(.txtRetencion.Text), StringTable2.GetString(9062))
                    txtOtrosDescuentos.Text = Format(CDbl(.txtOtrosValores.Text), StringTable2.GetString(9062))

                    ' For the document type whose index matches the stored value, other discounts
                    ' are also subtracted. For example, subtotal 100, discount 10, retention 2 and
                    ' others 3 give 85 here and 88 otherwise.
                    If .cmbTipoDocumento.SelectedIndex = ResourceReader.ReadInt32(208188) Then
                        ' The operands are re-parsed from the report's already formatted text, so
                        ' the net reflects any rounding the format pattern applied.
                        txtNeto.Text = Format(CDbl(txtSubtotal.Text) - CDbl(txtDescuento.Text) - CDbl(txtRetencion.Text) - CDbl(txtOtrosDescuentos.Text), StringTable2.GetString(9062))
                    Else
                        txtNeto.Text = Format(CDbl(txtSubtotal.Text) - CDbl(txtDescuento.Text) - CDbl(txtRetencion.Text), StringTable2.GetString(9062))
                    End If

                    ' The total comes straight from the form's grand-total box, not from the net
                    ' computed above.
                    txtTotal.Text = Format(CDbl(._grandTotalTextBox.Text), StringTable2.GetString(9062))
                    ' The words come from re-parsing the formatted total, and that text then
                    ' passes through ConvertCharacterSet.
                    txtTotalLetras.Text = StringDateHelpers.ConvertCharacterSet(NumeroALetras(CDbl(txtTotal.Text)))

                    If .chkConcepto.Checked Then
                        ' Every occurrence of StringTable2 entry 232 is removed before trimming.
                        ' Prefixing with "" keeps the result a string.
                        txtConcepto.Text = "" & Trim(Replace(.txtConcepto.Text, StringTable2.GetString(232), ""))
                    Else
                        txtConcepto.Text = ""
                    End If

                    ' Each of indexes 0 to 4 sets all four payment check boxes from its own stored
                    ' flags. Only indexes 2 to 4 also copy the bank and account and set the
                    ' visibility of their labels. Any other index leaves these controls as
                    ' designed.
                    Select Case .cmbFormaPago.SelectedIndex
                        Case 0
                            chkFormaPago1.Checked = ResourceReader.ReadInt32(208192) <> 0
                            chkFormaPago2.Checked = ResourceReader.ReadInt32(208196) <> 0
                            chkFormaPago3.Checked = ResourceReader.ReadInt32(208200) <> 0
                            chkFormaPago4.Checked = ResourceReader.ReadInt32(208204) <> 0
                        Case 1
                            chkFormaPago1.Checked = ResourceReader.ReadInt32(208208) <> 0
                            chkFormaPago2.Checked = ResourceReader.ReadInt32(208212) <> 0
                            chkFormaPago3.Checked = ResourceReader.ReadInt32(208216) <> 0
                            chkFormaPago4.Checked = ResourceReader.ReadInt32(208220) <> 0
                        Case 2
                            chkFormaPago1.Checked = ResourceReader.ReadInt32(208224) <> 0
                            chkFormaPago2.Checked = ResourceReader.ReadInt32(208228) <> 0
                            chkFormaPago3.Checked = ResourceReader.ReadInt32(208232) <> 0
                            chkFormaPago4.Checked = ResourceReader.ReadInt32(208236) <> 0
                            txtBanco.Text = .cmbBanco.Text
                            txtNumeroCuenta.Text = .txtNumeroCuenta.Text
                            lblBanco.Visible = ResourceReader.ReadInt32(208240) <> 0
                            lblNumeroCuenta.Visible = ResourceReader.ReadInt32(208244) <> 0
                        Case 3
                            chkFormaPago1.Checked = ResourceReader.ReadInt32(208248) <> 0
                            chkFormaPago2.Checked = ResourceReader.ReadInt32(208252) <> 0
                            chkFormaPago3.Checked = ResourceReader.ReadInt32(208256) <> 0
                            chkFormaPago4.Checked = ResourceReader.ReadInt32(208260) <> 0
                            txtBanco.Text = .cmbBanco.Text
                            txtNumeroCuenta.Text = .txtNumeroCuenta.Text
                            lblBanco.Visible = ResourceReader.ReadInt32(208264) <> 0
                            lblNumeroCuenta.Visible = ResourceReader.ReadInt32(208268) <> 0
                        Case 4
                            chkFormaPago1.Checked = ResourceReader.ReadInt32(208272) <> 0
                            chkFormaPago2.Checked = ResourceReader.ReadInt32(208276) <> 0
                            chkFormaPago3.Checked = ResourceReader.ReadInt32(208280) <> 0
                            chkFormaPago4.Checked = ResourceReader.ReadInt32(208284) <> 0
                            txtBanco.Text = .cmbBanco.Text
                            txtNumeroCuenta.Text = .txtNumeroCuenta.Text
                            lblBanco.Visible = ResourceReader.ReadInt32(208288) <> 0
                            lblNumeroCuenta.Visible = ResourceReader.ReadInt32(208292) <> 0
                    End Select

                    txtObservacion.Text = .txtObservacion.Text
                Else
                    ' With values hidden, the same placeholder text fills every amount. The
                    ' percentage label is still built from the form.
                    txtSubtotal.Text = .txtTextoSinValores.Text
                    txtDescuento.Text = .txtTextoSinValores.Text
                    lblPorcentaje.Text = StringTable2.GetString(295484) & .txtPorcentaje.Text & StringTable2.GetString(10647)
                    txtRetencion.Text = .txtTextoSinValores.Text
                    txtOtrosDescuentos.Text = .txtTextoSinValores.Text
                    txtNeto.Text = .txtTextoSinValores.Text
                    txtTotal.Text = .txtTextoSinValores.Text
                    txtTotalLetras.Text = ""
                End If

                ' The logo path joins DatabaseModule.MessageText with ArchivoLogo. File.Exists is
                ' checked first so Image.FromFile is only called on an existing file.
                If RecordStore.Product.ImprimirLogo Then
                    If File.Exists(DatabaseModule.MessageText & RecordStore.Product.ArchivoLogo) Then
                        picLogo.Image = Image.FromFile(DatabaseModule.MessageText & RecordStore.Product.ArchivoLogo)
                        picLogo.Visible = ResourceReader.ReadInt32(208296) <> 0
                    Else
                        picLogo.Visible = ResourceReader.ReadInt32(208300) <> 0
                    End If
                Else
                    picLogo.Visible = ResourceReader.ReadInt32(208304) <> 0
                End If

                If RecordStore.Product.MostrarLeyenda Then
                    ' The trimmed legend is compared with an empty string, the StrComp result is
                    ' mapped to 1 or 0, and that value is matched against a stored value. The
                    ' label is changed only on a match.
                    If If(StrComp(Trim(RecordStore.Product.Leyenda), "", If(ResourceReader.ReadInt32(208308) <> 0, CompareMethod.Text, CompareMethod.Binary)) = ResourceReader.ReadInt32(208312), 1, 0) = ResourceReader.ReadInt32(208316) Then
                        lblLeyenda.Text = StringTable2.GetString(303845) & RecordStore.Product.Leyenda & StringTable2.GetString(24774)
                        lblLeyenda.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(208320))
                    End If
                End If

                ' This block reads frmInvoiceDetail directly rather than the With target. The due
                ' date is formatted with StringTable2 pattern 22572.
                If frmInvoiceDetail.chkFechaVencimiento.Checked Then
                    lblFechaVencimiento.Text = Format(frmInvoiceDetail.dtpFechaVencimiento.Value, StringTable2.GetString(22572))
                    lblFechaVencimiento.Font = New Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(208324))
                End If
            End With
        End If

        lblEmpresa.Text = "" & RecordStore.Product.NombreEmpresa

        ' The document-number prefix depends on whether the type index equals a stored value. Both
        ' prefixes are followed by the number and StringTable2 entry 10647.
        Select Case frmInvoiceDetail.cmbTipoDocumento.SelectedIndex
            Case ResourceReader.ReadInt32(208328)
                lblNumeroDocumento.Text = StringTable2.GetString(323279) & frmInvoiceDetail.txtNumeroDocumento.Text & StringTable2.GetString(10647)
            Case Else
                lblNumeroDocumento.Text = StringTable2.GetString(295544) & frmInvoiceDetail.txtNumeroDocumento.Text & StringTable2.GetString(10647)
        End Select

        ' This runs in both branches, so it overwrites the blank value set for the head-office
        ' address when the receipt number test blanked the totals.
        txtDireccionMatriz.Text = "" & Trim(RecordStore.Product.DireccionMatriz)

        ' The branch address is shown when the stored comparison matches. Otherwise the
        ' head-office address is repeated in its place.
        If If(StrComp(RecordStore.Product.DireccionSucursal, "", If(ResourceReader.ReadInt32(208332) <> 0, CompareMethod.Text, CompareMethod.Binary)) = ResourceReader.ReadInt32(208336), 1, 0) = ResourceReader.ReadInt32(208340) Then
            txtDireccionSucursal.Text = "" & Trim(RecordStore.Product.DireccionSucursal)
        Else
            txtDireccionSucursal.Text = "" & Trim(RecordStore.Product.DireccionMatriz)
        End If
    End Sub

    End Class
