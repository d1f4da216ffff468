' Computes a quotation's totals from its item grid and handles product lookup and form cleanup.
' CalculateTotals runs only while auto-calculate is checked. It sums per-row amounts and fills the
' gross, tax total, discount, tax and net boxes, with the tax treatment chosen by cmbTaxType.
' SelectProduct passes the product dialog's choice back through shared DatabaseModule.UserName and
' AppFlags values, setting them before the dialog and resetting them after it.
Imports BelriRia.St_Module
Imports System.Windows.Forms.DataGridView
Imports DevComponents.DotNetBar
Imports ActiveReports
Imports DevExpress.XtraPrinting
Imports Support
Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    Private Sub CalculateTotals()
        Dim k As Integer = 0
        Dim Sat_Tax, CST_Tax As Double
        Dim FsubTotal As Double = 0
        Sat_Tax = 0
        CST_Tax = 0
        Dim netOtherAmount As Double = 0
        Dim nTaxAmount, netTaxIncludedAmount, netTaxAmount, inclusiveTaxRate, netAmount, taxFraction As Double

        If chkAutoCalculate.Checked = True Then
            For k = 0 To grdData.Rows.Count - 1
                ' The row amount is cell 2 times cell 3, rounded to two decimals by formatting and
                ' parsing back; e.g. 3 × 12.50 gives 37.50. Gross is the sum of these rounded
                ' amounts.
                nTaxAmount = CDbl(Format(grdData.Rows(k).Cells(2).Value * grdData.Rows(k).Cells(3).Value, "##############0.00"))
                netOtherAmount = CDbl(Format(netOtherAmount + nTaxAmount, "##############0.00"))

                ' When billing type is checked, cell 6 is a tax amount added to the row. Otherwise
                ' cell 5 is a percentage taken out of it; e.g. 37.50 at 10 gives 3.75 tax and
                ' 33.75 in cell 7.
                If chkBillingType.Checked Then
                    grdData.Rows(k).Cells(7).Value = nTaxAmount + grdData.Rows(k).Cells(6).Value
                    FsubTotal = FsubTotal + CDbl(grdData.Rows(k).Cells(7).Value)
                    Sat_Tax = Sat_Tax + CDbl(grdData.Rows(k).Cells(6).Value)
                Else
                    netTaxIncludedAmount = CDbl(nTaxAmount * grdData.Rows(k).Cells(5).Value / 100)
                    grdData.Rows(k).Cells(7).Value = nTaxAmount - netTaxIncludedAmount
                    FsubTotal = FsubTotal + CDbl(grdData.Rows(k).Cells(7).Value)
                    CST_Tax = CST_Tax + netTaxIncludedAmount
                End If
            Next

            txtGrossAmount.Text = Format(netOtherAmount, "##############0.00")

            If chkBillingType.Checked Then
                txtTaxTotal.Text = Format(Sat_Tax, "##############0.00")
            Else
                txtTaxTotal.Text = Format(CST_Tax, "##############0.00")
            End If

            ' An empty discount percentage becomes 0, so the discount line below yields 0.00.
            If txtDiscountPerc.Text = "" Or txtDiscountPerc.Text.Length = 0 Then
                txtDiscountPerc.Text = 0
            End If

            ' The discount applies to FsubTotal, the sum of cell 7, not to the gross amount.
            txtDiscountAmount.Text = Format(FsubTotal * Val(txtDiscountPerc.Text) / 100, "##############0.00")

            Select Case cmbTaxType.SelectedIndex
                Case 0
                    txtTaxAmount.Text = "0.00"
                    txtNetAmount.Text = Format(FsubTotal - CDbl(txtDiscountAmount.Text) + CDbl(txtTaxAmount.Text), "##############0.00")
                Case 1
                    inclusiveTaxRate = 0
                    ' Inclusive mode: this is tax's share of a tax-inclusive price, e.g. 18 gives
                    ' 100·18/118 ≈ 15.25. Tax is split out of the discounted subtotal and added
                    ' back, so net equals that subtotal.
                    inclusiveTaxRate = 100 * Val(txtTaxPerc.Text) / (100 + Val(txtTaxPerc.Text))
                    txtTaxAmount.Text = Format((FsubTotal - CDbl(txtDiscountAmount.Text)) * inclusiveTaxRate / 100, "##############0.00")
                    txtGrossAmount.Text = Format(netOtherAmount, "##############0.00")
                    netTaxAmount = CDbl(Format(FsubTotal - CDbl(txtDiscountAmount.Text) - CDbl(txtTaxAmount.Text), "##############0.00"))
                    txtNetAmount.Text = Format(netTaxAmount + CDbl(txtTaxAmount.Text), "##############0.00")
                Case 2
                    ' Exclusive mode adds tax on top: 100 discounted subtotal at 10 gives 10.00
                    ' tax and 110.00 net.
                    txtTaxAmount.Text = Format((FsubTotal - CDbl(txtDiscountAmount.Text)) * Val(txtTaxPerc.Text) / 100, "##############0.00")
                    txtNetAmount.Text = Format(FsubTotal - CDbl(txtDiscountAmount.Text) + CDbl(txtTaxAmount.Text), "##############0.00")
                Case 3
                    taxFraction = 0
                    ' This mode subtracts tax from the discounted subtotal: 100 at 10 gives 90.00
                    ' net.
                    taxFraction = Val(txtTaxPerc.Text) / 100
                    txtTaxAmount.Text = Format((FsubTotal - CDbl(txtDiscountAmount.Text)) * taxFraction, "##############0.00")
                    txtGrossAmount.Text = Format(netOtherAmount, "##############0.00")
                    netAmount = CDbl(Format(FsubTotal - CDbl(txtDiscountAmount.Text), "##############0.00"))
                    txtNetAmount.Text = Format(netAmount - CDbl(txtTaxAmount.Text), "##############0.00")
            End Select
        End If
    End Sub

    Private Sub SelectProduct(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchProduct.Click
        DatabaseModule.UserName = ""
        AppFlags.IsProductSelection = True
        AppFlags.IsQuotationMode = True
        Dim prdform As New frmProduct
        prdform.ShowDialog()
        ' A non-blank value left by the product dialog is saved as a quotation detail.
        If Len(DatabaseModule.UserName) > 1 Or (Trim(DatabaseModule.UserName) = "") = False Then
            SaveQuotationDetail(DatabaseModule.UserName)
        End If
        ' Shared flags and the returned value are cleared so they do not carry into later dialog
        ' openings.
        AppFlags.IsProductSelection = False
        DatabaseModule.UserName = ""
        cmbTo.Focus()
    End Sub

    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ReleaseMyControl(Me)
        ReleaseReportObjects(Me)

    End Sub

    Private Sub OnRefreshClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StringDateHelpers.ClearInputLanguages()
    End Sub

    Private Sub OnUnusedClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
