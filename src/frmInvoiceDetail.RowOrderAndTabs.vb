' Code-behind for the invoice detail form that cleans up two discount boxes when they lose focus,
' moves grid rows up or down one place per button click, and shows or hides the payment and fiscal
' stamp panels as invoice tabs change. The move handlers share the grid's current selection: each
' reads the first selected cell, moves its row, then reselects the same column in the row's new
' position.
Partial Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Private Sub ReplaceEmptyWithDefault(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscountT.Leave
        ' The lookup string 10638 stands in for blank or non-numeric input, so it must itself
        ' parse as a number or CDbl below throws.
        If txtDiscountT.Text = "" Or IsNumeric(txtDiscountT.Text) = False Then txtDiscountT.Text = Support.StringTable2.GetString(10638)
        ' The same lookup string then serves as the Format pattern.
        txtDiscountT.Text = Format(CDbl(txtDiscountT.Text), Support.StringTable2.GetString(10638))
    End Sub

    Private Sub ReplaceEmptyDiscountWithDefault(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscountU.Leave
        ' Same handling as for txtDiscountT.
        If txtDiscountU.Text = "" Or IsNumeric(txtDiscountU.Text) = False Then txtDiscountU.Text = Support.StringTable2.GetString(10638)
        txtDiscountU.Text = Format(CDbl(txtDiscountU.Text), Support.StringTable2.GetString(10638))
    End Sub

    Private Sub MoveSelectedRowUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnMoveUp.Click
        ' An empty grid has no SelectedCells(0) to read.
        If _dataGridView.RowCount = 0 Then Exit Sub
        Try
            With _dataGridView
                ' Only the row of the first selected cell moves, even when several cells are
                ' selected.
                Dim RowIndex As Integer = .SelectedCells(0).OwningRow.Index
                If RowIndex = 0 Then Exit Sub
                Dim CellIndex As Integer = .SelectedCells(0).OwningColumn.Index
                Dim RowList As DataGridViewRowCollection = .Rows
                Dim CurrentRow As DataGridViewRow = RowList(RowIndex)
                ' The row is taken out and put back one place higher, so row 3 goes to index 2 and
                ' the old row 2 becomes 3.
                RowList.Remove(CurrentRow) : RowList.Insert(RowIndex - 1, CurrentRow)
                .ClearSelection()
                ' The same column is reselected in the moved row, so repeated clicks keep moving
                ' it.
                .Rows(RowIndex - 1).Cells(CellIndex).Selected = True
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MoveSelectedRowDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnMoveDown.Click
        If _dataGridView.RowCount = 0 Then Exit Sub
        Try
            With _dataGridView
                Dim RowIndex As Integer = .SelectedCells(0).OwningRow.Index
                If RowIndex = .Rows.Count - 1 Then Exit Sub
                Dim CellIndex As Integer = .SelectedCells(0).OwningColumn.Index
                Dim RowList As DataGridViewRowCollection = .Rows
                Dim CurrentRow As DataGridViewRow = RowList(RowIndex)
                ' After the removal the rows below shift up, so inserting at RowIndex + 1 puts the
                ' row after its former next neighbour: row 2 of 5 lands at 3.
                RowList.Remove(CurrentRow) : RowList.Insert(RowIndex + 1, CurrentRow)
                .ClearSelection()
                .Rows(RowIndex + 1).Cells(CellIndex).Selected = True
            End With
        Catch ex As Exception
        End Try
    End Sub

#Region "Tab Control Form"

    Private Sub OnInvoiceTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles _invoiceTabs.SelectedTabChanged
        ' Only index 0 shows both panels, 1 and 2 hide them, and any other index leaves them as
        ' they were.
        Select Case _invoiceTabs.SelectedTabIndex
            Case 0
                pnlPayment.Visible = True : pnlFIscalStamp.Visible = True
            Case 1, 2
                pnlPayment.Visible = False : pnlFIscalStamp.Visible = False
        End Select
    End Sub

#End Region

End Class
