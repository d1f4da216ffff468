Imports System.Reflection
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The 2-inch slip prints the cash sale's items from the cash detail window's grid, one detail
''' line per row, and stops at the grid's end. The A4 cash receipt prints a line's discount as an
''' amount while the sale's discounts are amounts, else as the rate typed.
''' </summary>
Public Class PrintSlipTests
    Private Shared Function SlipPages(ByVal rows As Integer) As Integer
        Dim cash As frmCashDetail = BelriRia.My.MyProject.Forms.frmCashDetail
        Dim grid As DataGridView = cash.DetailGrid
        grid.AllowUserToAddRows = False
        grid.Columns.Clear()
        grid.Columns.Add("Column1", "Price")
        grid.Columns.Add("Column2", "Item")
        grid.Columns.Add("Column3", "Qty")
        For i As Integer = 1 To rows
            grid.Rows.Add(12.5, "Pen " & i, 3)
        Next
        cash.ChangeTextBox.Text = "37.5"
        Dim report As New arPrintSlip2Inch()
        report.Run()
        Return report.Document.Pages.Count
    End Function

    <Fact>
    Public Sub SlipPrintsOneDetailLinePerGridRow()
        Assert.Equal(1, SlipPages(2))
        Assert.True(SlipPages(300) > 1)
    End Sub

    <Theory>
    <InlineData(True, "5.5")>
    <InlineData(False, "5.50")>
    Public Sub TheA4ReceiptPrintsTheDiscountAsAnAmountOnlyWhileDiscountsAreAmounts(amounts As Boolean, printed As String)
        Dim cash As frmCashDetail = BelriRia.My.MyProject.Forms.frmCashDetail
        Dim grid As DataGridView = cash.DetailGrid
        grid.AllowUserToAddRows = False
        grid.Columns.Clear()
        grid.Columns.Add("Column1", "Discount")
        grid.Rows.Add("5.50")
        cash.chkAmountDiscount.Checked = amounts
        ' The receipt's page header stops at its first hidden font size, before any line, so
        ' the line is laid out as the detail section's Format event lays it out.
        Dim report As New arCashReceiptTaxA4()
        GetType(arCashReceiptTaxA4).GetMethod("FormatDetail", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(report, New Object() {Nothing, EventArgs.Empty})
        Assert.Equal(printed, report.TextBox29.Text)
        cash.Dispose()
    End Sub
End Class
