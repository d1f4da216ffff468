Imports Support

Partial Public Class frmInvoiceDetail

    ''' <summary>
    ''' The field's text, or "" for a database null or Nothing.
    ''' </summary>
    Private Function ConvertNulltoEmptyString(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Adds up the grid's line values into the net total, then works out the tax at the rate in
    ''' the tax rate box and the grand total (net less discount plus tax).
    ''' </summary>
    Private Sub RecalculateTotals()
        Dim net As Double = 0
        For Each row As DataGridViewRow In _dataGridView.Rows
            If row.IsNewRow Then Continue For
            Dim cell As Object = row.Cells(col_GrossValue.Index).Value
            If cell IsNot Nothing AndAlso IsNumeric(cell) Then net += CDbl(cell)
        Next
        Dim discount As Double = Val(_discountTextBox.Text)
        Dim tax As Double = (net - discount) * Val(_vatRateTextBox.Text) / 100
        _netTotalTextBox.Text = Format(net, "0.00")
        _vatTextBox.Text = Format(tax, "0.00")
        _grandTotalTextBox.Text = Format(net - discount + tax, "0.00")
    End Sub
End Class
