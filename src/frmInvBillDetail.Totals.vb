' Totals the bill, VAT and withholding grid columns into three text boxes, and lets a double-click
' on the party box pick a customer, whose name, passed back through the shared UserName field,
' loads the bill details.
Imports Support

Partial Public Class frmInvBillDetail
    Inherits Form

    Private Sub CalculateBillTotals()
        Dim i As Integer
        Dim totalBill As Double = 0
        Dim totalVat As Double = 0
        Dim totalwith As Double = 0
        For i = 0 To grdData.RowCount() - 1
            ' Rounding after every addition can differ from rounding once at the end; 0.004 plus
            ' 0.004 stays 0.00.
            totalBill = CDbl(Format(totalBill + CDbl(grdData.Rows(i).Cells(gTotalBill).Value), "0.00"))
            totalVat = CDbl(Format(totalVat + CDbl(grdData.Rows(i).Cells(gTotalVat).Value), "0.00"))
            totalwith = CDbl(Format(totalwith + CDbl(grdData.Rows(i).Cells(gTotalWith).Value), "0.00"))
        Next

        txtTotalBill.Text = Format(totalBill, "0.00")
        txtTotalVat.Text = Format(totalVat, "0.00")
        txtTotalWith.Text = Format(totalwith, "0.00")

    End Sub


    Private Sub HandleCustomerLookup(sender As Object, e As EventArgs) Handles txtParty.DoubleClick
        ' Cleared first so a name left from earlier cannot trigger a load when the picker returns
        ' none.
        DatabaseModule.UserName = ""
        AppFlags.chkGroup = False
        Dim active As New frmCustomer()
        active.ShowDialog()

        If Len(DatabaseModule.UserName) > frmConstants.zeroNum Or Trim(DatabaseModule.UserName) <> "" Then

            LoadBillDetail2(DatabaseModule.UserName)

        End If
        DatabaseModule.UserName = ""

        Dim chking As Boolean = cboxBox.Checked

    End Sub

End Class
