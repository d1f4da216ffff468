' Computes a received entry's totals from its item grid and handles the form's product search,
' close and load events. CalculateReceivedTotals walks the rows of dgvList, writes each row's net
' back into the grid and adds up amount, discount and quantity, then fills the bill discount, VAT
' and grand total boxes by the mode chosen in cmbVatType. The search handler shares
' Support.DatabaseModule.UserName with frmProduct, clearing it before and after the dialog, and
' reloads details from whatever the dialog left there. Closing runs UnLockedBy and then passes the
' form to Support.FormRefresher.
Partial Public Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Totals are rebuilt from the grid on each call: txtTotalQty is reset before the loop and only
    ''' added to inside it, so calling this again does not double the quantity.
    ''' </summary>
    Private Sub CalculateReceivedTotals()
        Dim intRow As Integer = Support.ResourceReader.ReadInt32(117576)
        Dim dblDiscAmtTot, dblDiscPercentTot As Double
        Dim dblNetTot As Double = Support.ResourceReader.ReadDouble(117580)
        dblDiscAmtTot = Support.ResourceReader.ReadDouble(117588)
        dblDiscPercentTot = Support.ResourceReader.ReadDouble(117596)
        Dim dblTotalAmt As Double = Support.ResourceReader.ReadDouble(117604)
        Me.txtTotalQty.Text = CStr(Support.ResourceReader.ReadInt32(117612))
        Dim dblAmt, dblDisc, dblNet, dblVatRate, dblNetAmt, dblVatFactor As Double

        For intRow = Support.ResourceReader.ReadInt32(117616) To Me.dgvList.Rows.Count - Support.ResourceReader.ReadInt32(117620) Step Support.ResourceReader.ReadInt32(117668)
            ' Each amount goes through Format with one pattern and back through CDbl, so the row
            ' amount and the running total carry that rounding rather than full precision.
            dblAmt = CDbl(Format(Me.dgvList.Rows(intRow).Cells(Support.ResourceReader.ReadInt32(117624)).Value * Me.dgvList.Rows(intRow).Cells(Support.ResourceReader.ReadInt32(117628)).Value, Support.StringTable2.GetString(9062)))
            dblTotalAmt = CDbl(Format(dblTotalAmt + dblAmt, Support.StringTable2.GetString(9062)))
            ' With chkDiscAmount checked, a cell's value is subtracted from the row amount as it
            ' stands. For example, an amount of 50 and a cell value of 5 write 45. Otherwise the
            ' discount is scaled from the amount.
            If Me.chkDiscAmount.Checked Then
                Me.dgvList.Rows(intRow).Cells(Support.ResourceReader.ReadInt32(117632)).Value = dblAmt - Me.dgvList.Rows(intRow).Cells(Support.ResourceReader.ReadInt32(117636)).Value
                dblNetTot += CDbl(Me.dgvList.Rows(intRow).Cells(Support.ResourceReader.ReadInt32(117640)).Value)
                dblDiscAmtTot += CDbl(Me.dgvList.Rows(intRow).Cells(Support.ResourceReader.ReadInt32(117644)).Value)
            Else
                ' The discount here is the row amount times the row's cell value, divided by a
                ' read divisor. It is added to dblDiscPercentTot, not dblDiscAmtTot, so only the
                ' total for the checked mode is shown.
                dblDisc = CDbl(dblAmt * Me.dgvList.Rows(intRow).Cells(Support.ResourceReader.ReadInt32(117648)).Value / Support.ResourceReader.ReadInt32(117652))
                Me.dgvList.Rows(intRow).Cells(Support.ResourceReader.ReadInt32(117656)).Value = dblAmt - dblDisc
                dblNetTot += CDbl(Me.dgvList.Rows(intRow).Cells(Support.ResourceReader.ReadInt32(117660)).Value)
                dblDiscPercentTot += dblDisc
            End If
            ' Val is used on both sides, so a blank or non-numeric cell counts as 0 instead of
            ' throwing.
            Me.txtTotalQty.Text = CStr(Val(Me.txtTotalQty.Text) + Val(CStr(Me.dgvList.Rows(intRow).Cells(Support.ResourceReader.ReadInt32(117664)).Value)))
        Next

        Me.txtTotalAmt.Text = Format(dblTotalAmt, Support.StringTable2.GetString(9062))
        If Me.chkDiscAmount.Checked Then
            Me.txtDiscTot.Text = Format(dblDiscAmtTot, Support.StringTable2.GetString(9062))
        Else
            Me.txtDiscTot.Text = Format(dblDiscPercentTot, Support.StringTable2.GetString(9062))
        End If

        If Me.txtBillDiscPercent.Text = "" Or Me.txtBillDiscPercent.Text.Length = Support.ResourceReader.ReadInt32(117680) Then
            Me.txtBillDiscPercent.Text = CStr(Support.ResourceReader.ReadInt32(117684))
        End If
        ' This amount is written as text and then parsed back with CDbl in every VAT branch below,
        ' so those branches rely on this formatted text being numeric.
        Me.txtBillDiscAmt.Text = Format(dblNetTot * Val(Me.txtBillDiscPercent.Text) / Support.ResourceReader.ReadDouble(117688), Support.StringTable2.GetString(9062))

        ' Any SelectedIndex outside 0 to 3, such as -1 when nothing is selected, leaves the VAT
        ' and grand total boxes as they were.
        Select Case Me.cmbVatType.SelectedIndex
            Case 0
                Me.txtVatTot.Text = Support.StringTable2.GetString(10638)
                Me.txtGrandTot.Text = Format(dblNetTot - CDbl(Me.txtBillDiscAmt.Text) + CDbl(Me.txtVatTot.Text), Support.StringTable2.GetString(9062))
            Case 1
                dblVatRate = Support.ResourceReader.ReadDouble(117696)
                ' The rate becomes a multiple of rate / (constant + rate). VAT is then taken out
                ' of the discounted net, and the grand total adds it back, so it equals the
                ' discounted net up to rounding.
                dblVatRate = Support.ResourceReader.ReadDouble(117704) * Val(Me.txtVatRate.Text) / (Support.ResourceReader.ReadDouble(117712) + Val(Me.txtVatRate.Text))
                Me.txtVatTot.Text = Format((dblNetTot - CDbl(Me.txtBillDiscAmt.Text)) * dblVatRate / Support.ResourceReader.ReadDouble(117720), Support.StringTable2.GetString(9062))
                Me.txtTotalAmt.Text = Format(dblTotalAmt, Support.StringTable2.GetString(9062))
                dblNet = CDbl(Format(dblNetTot - CDbl(Me.txtBillDiscAmt.Text) - CDbl(Me.txtVatTot.Text), Support.StringTable2.GetString(9062)))
                Me.txtGrandTot.Text = Format(dblNet + CDbl(Me.txtVatTot.Text), Support.StringTable2.GetString(9062))
            Case 2
                ' Here VAT is added on top of the discounted net.
                Me.txtVatTot.Text = Format((dblNetTot - CDbl(Me.txtBillDiscAmt.Text)) * Val(Me.txtVatRate.Text) / Support.ResourceReader.ReadDouble(117728), Support.StringTable2.GetString(9062))
                Me.txtGrandTot.Text = Format(dblNetTot - CDbl(Me.txtBillDiscAmt.Text) + CDbl(Me.txtVatTot.Text), Support.StringTable2.GetString(9062))
            Case 3
                dblVatFactor = Support.ResourceReader.ReadDouble(117736)
                dblVatFactor = Val(Me.txtVatRate.Text) / Support.ResourceReader.ReadDouble(117744)
                Me.txtVatTot.Text = Format((dblNetTot - CDbl(Me.txtBillDiscAmt.Text)) * dblVatFactor, Support.StringTable2.GetString(9062))
                Me.txtTotalAmt.Text = Format(dblTotalAmt, Support.StringTable2.GetString(9062))
                dblNetAmt = CDbl(Format(dblNetTot - CDbl(Me.txtBillDiscAmt.Text), Support.StringTable2.GetString(9062)))
                ' Unlike the other modes, VAT is subtracted from the discounted net to give the
                ' grand total.
                Me.txtGrandTot.Text = Format(dblNetAmt - CDbl(Me.txtVatTot.Text), Support.StringTable2.GetString(9062))
        End Select
    End Sub

    Private Sub OnProductSearchClick(sender As Object, e As EventArgs) Handles btnSearchProduct.Click
        ' Clearing the shared value first keeps a stale value from an earlier lookup from being
        ' taken as this dialog's selection.
        Support.DatabaseModule.UserName = ""
        Support.AppFlags.IsProductLookup = Support.ResourceReader.ReadInt32(117752) <> 0
        Support.AppFlags.IsMultiSelect = Support.ResourceReader.ReadInt32(117756) <> 0
        Dim frm As New frmProduct
        frm.ShowDialog()
        ' The reload runs when the returned text is longer than a read threshold, or when its
        ' blank test equals a read flag.
        If Len(Support.DatabaseModule.UserName) > Support.ResourceReader.ReadInt32(117760) Or (Trim(Support.DatabaseModule.UserName) = "") = (Support.ResourceReader.ReadInt32(117772) <> 0) Then
            LoadReceivedDetail(Support.DatabaseModule.UserName)
        End If
        Support.AppFlags.IsProductLookup = Support.ResourceReader.ReadInt32(117776) <> 0
        ' The shared value and lookup flag are reset so that later uses of frmProduct do not
        ' inherit this lookup.
        Support.DatabaseModule.UserName = ""
        Me.txtProductCode.Focus()
    End Sub

    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' UnLockedBy runs before FormRefresher receives the form.
        Me.UnLockedBy()
        Support.FormRefresher.Invoke(Me)
    End Sub

    ''' <summary>
    ''' An entry opened from the received list loads its items by the number the list handed on.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A blank number skips loading entirely.
        If txtReceivedNo.Text <> "" Then LoadReceivedDetails("ReceivedID", "ReceivedNo", txtReceivedNo.Text)
    End Sub

End Class
