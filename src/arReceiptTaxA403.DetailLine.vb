' Fills each receipt detail band from the dgvDetail row at _itemCount on frmInvoiceDetail, with
' checkboxes there choosing which text and price fields appear. Cell indexes, compare settings and
' the row step all come from ResourceReader. _itemCount and _netTotalValue carry state from one
' Format event to the next.
Imports DataDynamics.ActiveReports
Imports Support

Partial Public Class arReceiptTaxA403
    Inherits ActiveReport

    ''' <summary>
    ''' Only _itemCount picks the grid row, so bands must format in row order.
    ''' </summary>
    Private Sub DetailFormat(ByVal sender As Object, ByVal e As EventArgs) Handles Detail1.Format
        Me.txtLineNumber.Text = CStr(_pageIndex) & StringTable2.GetString(3425)
        With frmInvoiceDetail
            If .chkShowExtraDescription.Checked Then
                Me.txtDescription.Text = Trim(CStr(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252068)).Value)) & StringTable2.GetString(69588) & Trim(CStr(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252072)).Value))
            Else
                Me.txtDescription.Text = Trim(CStr(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252076)).Value))
            End If
            Me.txtQuantity.Text = Format(CDbl(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252080)).Value), StringTable2.GetString(9062))
            Me.txtProductCode.Text = Trim(CStr(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252084)).Value))
            ' The note is appended only when this test passes: the trimmed cell is compared with
            ' an empty string, and the compare mode and both expected results come from resources.
            If (If(StrComp(Trim(CStr(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252088)).Value)), "", If(ResourceReader.ReadInt32(252092) <> 0, CompareMethod.Text, CompareMethod.Binary)) = ResourceReader.ReadInt32(252096), 1, 0)) = ResourceReader.ReadInt32(252100) Then
                If .chkAppendNote.Checked Then
                    Me.txtDescription.Text = Me.txtDescription.Text & StringTable2.GetString(130359) & Trim(CStr(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252104)).Value))
                End If
            End If
        End With
        If frmInvoiceDetail.chkShowPrices.Checked Then
            With frmInvoiceDetail
                Me.txtUnitPrice.Text = Format(CDbl(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252108)).Value), StringTable2.GetString(9062))
                If .optTaxIncluded.Checked Then
                    Me.txtTax.Text = Format(CDbl(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252112)).Value), StringTable2.GetString(9062))
                Else
                    ' Tax here is the product of two cells, divided by a resource divisor and
                    ' multiplied by a cell parsed with Val. Unlike the other branch, it is left
                    ' unformatted.
                    Me.txtTax.Text = CStr(CDbl(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252116)).Value) * CDbl(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252120)).Value) / ResourceReader.ReadDouble(252124) * Val(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252132)).Value))
                End If
                ' This line reparses txtTax.Text, so each tax branch must leave a numeric string
                ' there.
                Me.txtLineTotal.Text = Format(CDbl(.dgvDetail.Rows(_itemCount).Cells(ResourceReader.ReadInt32(252136)).Value) + CDbl(Me.txtTax.Text), StringTable2.GetString(9062))
            End With
            ' The net total grows only while prices are shown, and it is parsed back from the
            ' formatted text.
            _netTotalValue += CDbl(Me.txtLineTotal.Text)
        Else
            With frmInvoiceDetail
                Me.txtUnitPrice.Text = .txtBlank.Text
                Me.txtTax.Text = .txtBlank.Text
                Me.txtLineTotal.Text = .txtBlank.Text
            End With
        End If
        ' Advances _itemCount by a resource-read step, so the next band reads a later row.
        _itemCount += ResourceReader.ReadInt32(252140)
    End Sub

End Class
