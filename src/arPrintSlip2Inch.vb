' Prints a narrow cash-sale slip from the rows of frmCashDetail.DetailGrid, with no bound data
' source. ReportStart sets the page size and blanks every field. FetchData then advances the
' one-based counter temp to decide when the report ends, and each Detail_Format reads the grid row
' at the zero-based CountDataGridView and then advances it. Because of that pairing, fetch N shows
' grid row N-1. The page header takes its shop lines and invoice data from RecordStore and the
' form, and the group footer takes the totals from the form and AppFlags.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Drawing.Printing
Imports Support

Partial Public Class arPrintSlip2Inch

    ''' <summary>
    ''' One-based fetch count, compared against the grid's RowCount.
    ''' </summary>
    Dim temp As Integer
    ''' <summary>
    ''' Running sum of the printed line totals, read back from the formatted txtSumPrice text.
    ''' </summary>
    Dim StockValue As Double


    ''' <summary>
    ''' Zero-based grid row for the next detail; it stays one behind temp.
    ''' </summary>
    Dim CountDataGridView As Integer

    ''' <summary>
    ''' Runs once per row of frmCashDetail.DetailGrid with no bound data source; the fetch after
    ''' the last row sets EOF, and an empty grid ends the report on the first fetch.
    ''' </summary>
    Private Sub ActiveReport_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        temp += 1
        If temp > frmCashDetail.DetailGrid.RowCount Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If

    End Sub
    Private Sub ActiveReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Widths are in inches, so a 1.88 paper width with 0.1 margins on each side leaves 1.68
        ' printable.
        With Me.PageSettings

            .Margins.Bottom = 0
            .Margins.Left = 0.1
            .Margins.Right = 0.1
            .Margins.Top = 0

            .Orientation = PageOrientation.Portrait

            .PaperKind = PaperKind.Custom

            .PaperWidth = 1.88

        End With

        ' Every field starts empty; the Format handlers below fill them.
        Me.lblHeaderBill1.Text = ""

        Me.lblHeaderBill2.Text = ""

        Me.lblFooterBill1.Text = ""
        Me.lblFooterBill2.Text = ""
        Me.lblDateTime.Text = ""
        Me.lblInvoiceID.Text = ""

        Me.txtDescription.Text = ""

        Me.txtPrice.Text = ""
        Me.txtQty.Text = ""
        Me.txtSumPrice.Text = ""

        Me.txtNetTotal.Text = ""
        Me.txtCash.Text = ""
        Me.txtChange.Text = ""

    End Sub


    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        Me.lblHeaderBill1.Text = RecordStore.Product.HeaderLine1
        Me.lblHeaderBill2.Text = RecordStore.Product.HeaderLine2
        ' Joins the date picker's short date and the time picker's long time with nothing between
        ' them.
        Me.lblDateTime.Text = "" & FormatDateTime(frmCashDetail.dtpEntryDate.Value, DateFormat.ShortDate) & "" & FormatDateTime(frmCashDetail.dtpEntryTime.Value, DateFormat.LongTime)
        Me.lblInvoiceID.Text = "" & frmCashDetail.txtCashNumber.Text

    End Sub


    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

        With frmCashDetail
            ' Each row supplies the description from Column2, the price from Column1 and the
            ' quantity from Column3.
            Me.txtDescription.Text = "" & Trim(.DetailGrid.Rows(CountDataGridView).Cells("Column2").Value)

            Me.txtPrice.Text = "" & FormatNumber(CDbl(.DetailGrid.Rows(CountDataGridView).Cells("Column1").Value), 2)

            ' Whole quantities print without decimals and fractional ones with two, so 3 prints as
            ' "3" and 2.5 as "2.50".
            If .DetailGrid.Rows(CountDataGridView).Cells("Column3").Value = Int(.DetailGrid.Rows(CountDataGridView).Cells("Column3").Value) Then
                Me.txtQty.Text = FormatNumber(Val(.DetailGrid.Rows(CountDataGridView).Cells("Column3").Value), 0)
            Else
                Me.txtQty.Text = FormatNumber(CDbl(.DetailGrid.Rows(CountDataGridView).Cells("Column3").Value), 2)
            End If

            ' The line total is price times quantity, so 12.5 × 2 prints as "25.00".
            Me.txtSumPrice.Text = FormatNumber(CDbl(.DetailGrid.Rows(CountDataGridView).Cells("Column1").Value) * CDbl(.DetailGrid.Rows(CountDataGridView).Cells("Column3").Value), 2)
        End With
        StockValue += CDbl(Me.txtSumPrice.Text)
        ' Advanced only after the row has been read, so the next detail reads the following row.
        CountDataGridView += 1

    End Sub


    Private Sub GroupFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        With frmCashDetail
            ' The net total comes from ChangeTextBox, while the cash tendered and the change come
            ' from AppFlags.
            Me.txtNetTotal.Text = "" & FormatNumber(CDbl(.ChangeTextBox.Text), 2)

            Me.txtCash.Text = "" & FormatNumber(AppFlags.CashAmount, 2)
            Me.txtChange.Text = "" & FormatNumber(AppFlags.ChangeAmount, 2)
        End With

        Me.lblFooterBill1.Text = RecordStore.Product.BelriRiaware

    End Sub

End Class
