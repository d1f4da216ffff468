' Prints a narrow receipt slip from the rows of the cash detail form's grid, driven by
' ActiveReports events. ReportStart sets a custom paper width and margins and clears the header,
' footer and line fields. FetchData then yields one record per grid row, and each Detail1.Format
' call reads the row at TempCount into the line fields. The page header shows the bill headers,
' date, time and invoice number, and the group footer shows net total, cash and change. ItemCount
' and TempCount both start at zero and rise by one per record, which keeps the two events on the
' same row.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Public Class arPrintSlip3Inch
    ''' <summary>
    ''' Counts FetchData calls; it is compared with the grid's row count to end the data.
    ''' </summary>
    Dim ItemCount As Integer
    Dim SumPrice As Double
    ''' <summary>
    ''' Zero-based grid row that the next detail section reads.
    ''' </summary>
    Dim TempCount As Integer

    Private Sub arPrintSlip3Inch_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        ItemCount = ItemCount + 1
        ' With 3 grid rows, calls 1 to 3 set EOF False and call 4 sets it True, so three detail
        ' sections print.
        If ItemCount > frmCashDetail.DetailGrid.RowCount Then eArgs.EOF = True Else eArgs.EOF = False
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        With frmCashDetail
            txtDescription.Text = "" & Trim(CStr(.DetailGrid.Rows(TempCount).Cells(1).Value))
            txtPrice.Text = "" & Format(CDbl(.DetailGrid.Rows(TempCount).Cells(2).Value), "")
            ' A whole quantity equals its Int value (2.0 = 2), while 1.5 differs from 1 and takes
            ' the CDbl branch.
            If .DetailGrid.Rows(TempCount).Cells(3).Value = Int(.DetailGrid.Rows(TempCount).Cells(3).Value) Then
                txtQty.Text = Format(Val(.DetailGrid.Rows(TempCount).Cells(3).Value), "")
            Else
                txtQty.Text = Format(CDbl(.DetailGrid.Rows(TempCount).Cells(3).Value), "")
            End If
            ' Line total is price times quantity: a price of 12.5 and a quantity of 2 give 25.
            txtSumPrice.Text = Format(CDbl(.DetailGrid.Rows(TempCount).Cells(2).Value) * CDbl(.DetailGrid.Rows(TempCount).Cells(3).Value), "")
        End With
        ' Line totals add up by parsing back the formatted text.
        SumPrice += CDbl(Me.txtSumPrice.Text)
        ' Advances only after the row is read, so the next detail section reads the following row.
        TempCount = TempCount + 1
    End Sub

    Private Sub arPrintSlip3Inch_ReportStart(sender As Object, e As System.EventArgs) Handles MyBase.ReportStart
        With Me.PageSettings
            .Margins.Top = Convert.ToSingle(0.118110236220472F)
            .Margins.Bottom = CSng(0.1181102362204717)
            .Margins.Left = CSng(0.1181102362204717)
            .Margins.Right = CSng(0.1181102362204717)
            .Orientation = PageOrientation.Portrait
            .PaperKind = System.Drawing.Printing.PaperKind.Custom
            .PaperWidth = Convert.ToSingle(3.14960629921259F)
        End With
        lblHeaderBill1.Text = ""
        lblHeaderBill2.Text = ""
        lblFooterBill1.Text = ""
        lblFooterBill2.Text = ""
        lblDateTime.Text = ""
        lblInvoiceID.Text = ""
        txtDescription.Text = ""
        txtPrice.Text = ""
        txtQty.Text = ""
        txtSumPrice.Text = ""
        txtNetTotal.Text = ""
        txtCash.Text = ""
        txtChange.Text = ""
    End Sub

    Private Sub GroupFooter1_Format(sender As Object, e As System.EventArgs) Handles GroupFooter1.Format
        With frmCashDetail
            ' Net total comes from the form's ChangeTextBox text, while cash and change come from
            ' AppFlags.
            txtNetTotal.Text = "" & Format(CDbl(.ChangeTextBox.Text), "")
            txtCash.Text = "" & Format(AppFlags.CashAmount, "")
            txtChange.Text = "" & Format(AppFlags.ChangeAmount, "")
        End With
        lblFooterBill1.Text = RecordStore.Product.BillFooter1
    End Sub

    Private Sub PageHeader1_Format(sender As Object, e As System.EventArgs) Handles PageHeader1.Format
        lblHeaderBill1.Text = RecordStore.Product.BillHeader1
        lblHeaderBill2.Text = RecordStore.Product.BillHeader2
        lblDateTime.Text = "" & FormatDateTime(frmCashDetail.dtpEntryDate.Value, DateFormat.ShortDate) & "" & FormatDateTime(frmCashDetail.dtpEntryTime.Value, DateFormat.LongTime)
        lblInvoiceID.Text = "" & frmCashDetail.txtCashNumber.Text
    End Sub
End Class
