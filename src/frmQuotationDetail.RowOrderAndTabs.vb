' Normalizes the width, height and quantity boxes when focus leaves them, moves grid rows up or
' down, and switches two busy indicators when the selected tab changes. The row moves take the row
' of the first selected cell out of dgvItem, put it back one step over, and reselect the cell in
' the same column. That keeps the selection on the moved row, so repeated clicks keep moving it.
Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    Private Sub FormatWidthField(sender As Object, e As EventArgs) Handles txtWidth.Leave
        ' Empty text, or text equal to a configured number, is first set to a format string from
        ' the table. The next line then formats the value with that same string.
        If txtWidth.Text = "" Or Val(txtWidth.Text) = Support.ResourceReader.ReadInt32(103816) Then txtWidth.Text = Support.StringTable2.GetString(10638)
        txtWidth.Text = Format(CDbl(txtWidth.Text), Support.StringTable2.GetString(10638))
    End Sub

    Private Sub FormatHeightField(sender As Object, e As EventArgs) Handles txtHeight.Leave
        ' Same steps as the width field, with its own configured comparison value.
        If txtHeight.Text = "" Or Val(txtHeight.Text) = Support.ResourceReader.ReadInt32(103828) Then txtHeight.Text = Support.StringTable2.GetString(10638)
        txtHeight.Text = Format(CDbl(txtHeight.Text), Support.StringTable2.GetString(10638))
    End Sub

    Private Sub FormatQuantityField(sender As Object, e As EventArgs) Handles txtQty.Leave
        ' Quantity only gets a default value; unlike width and height it is not reformatted.
        If txtQty.Text = "" Or Val(txtQty.Text) = Support.ResourceReader.ReadInt32(103840) Then txtQty.Text = CStr(Support.ResourceReader.ReadInt32(103844))
    End Sub

    Private Sub MoveRowUp(sender As Object, e As EventArgs) Handles btnMoveUp.Click, MoveUpButton.Click
        If dgvItem.RowCount = Support.ResourceReader.ReadInt32(103848) Then Exit Sub
        Try
            With dgvItem
                ' Only the first selected cell decides which row moves and which column gets the
                ' selection back.
                Dim rowIndex As Integer = .SelectedCells(Support.ResourceReader.ReadInt32(103852)).RowIndex
                If rowIndex = Support.ResourceReader.ReadInt32(103856) Then Exit Sub
                Dim columnIndex As Integer = .SelectedCells(Support.ResourceReader.ReadInt32(103860)).ColumnIndex
                Dim rows As DataGridViewRowCollection = .Rows
                Dim row As DataGridViewRow = rows(rowIndex)
                ' The row is taken out before it is inserted because a row object can sit in only
                ' one collection at a time.
                rows.Remove(row)
                rows.Insert(rowIndex - Support.ResourceReader.ReadInt32(103864), row)
                ' Clearing first leaves only the moved row's cell selected afterwards.
                .ClearSelection()
                .Rows(rowIndex - Support.ResourceReader.ReadInt32(103868)).Cells(columnIndex).Selected = Support.ResourceReader.ReadInt32(103872) <> 0
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MoveRowDown(sender As Object, e As EventArgs) Handles btnMoveDown.Click, MoveDownButton.Click
        If dgvItem.RowCount = Support.ResourceReader.ReadInt32(103876) Then Exit Sub
        Try
            With dgvItem
                Dim rowIndex As Integer = .SelectedCells(Support.ResourceReader.ReadInt32(103880)).RowIndex
                ' Stops when the selected row is the last index, derived from the row count minus
                ' a configured offset.
                If rowIndex = .Rows.Count - Support.ResourceReader.ReadInt32(103884) Then Exit Sub
                Dim columnIndex As Integer = .SelectedCells(Support.ResourceReader.ReadInt32(103888)).ColumnIndex
                Dim rows As DataGridViewRowCollection = .Rows
                Dim row As DataGridViewRow = rows(rowIndex)
                rows.Remove(row)
                rows.Insert(rowIndex + Support.ResourceReader.ReadInt32(103892), row)
                .ClearSelection()
                .Rows(rowIndex + Support.ResourceReader.ReadInt32(103896)).Cells(columnIndex).Selected = Support.ResourceReader.ReadInt32(103900) <> 0
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnTabSelectionChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabDataMain.SelectedTabChanged
        ' Reads the index of superTabControl, not the strip that raised the event. Index 0 sets
        ' both indicators one way, 1 and 2 another, and any other index leaves them unchanged.
        Select Case superTabControl.SelectedTabIndex
            Case 0
                busyIndicator.IsBusy = Support.ResourceReader.ReadInt32(103904) <> 0
                busyIndicator3.IsBusy = Support.ResourceReader.ReadInt32(103908) <> 0
            Case 1, 2
                busyIndicator.IsBusy = Support.ResourceReader.ReadInt32(103912) <> 0
                busyIndicator3.IsBusy = Support.ResourceReader.ReadInt32(103916) <> 0
        End Select
    End Sub
End Class
