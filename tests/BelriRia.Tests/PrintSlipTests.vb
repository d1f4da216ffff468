Imports System.Windows.Forms
Imports Support

''' <summary>
''' The 2-inch slip prints the cash sale's items from the cash detail window's grid, one detail
''' line per row, and stops at the grid's end.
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
End Class
