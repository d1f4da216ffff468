' Handles events on the received-detail form: keyboard focus moves, reformatting of amount boxes,
' reordering of dgvInvoice rows, and supplier lookup. Enter in txtSearch and Down in txtRec move
' focus to CurrencyTextBoxX7, while Enter in txtRec hands its text to SaveReceivedDetails. Five
' amount boxes share one Validated pattern that leaves a two-decimal value. Supplier lookup uses
' DatabaseModule.UserName as shared state, clearing it before and after the frmSupplier dialog so
' only a value set during the dialog reaches FillReceivedDetail.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports Support

Partial Public Class frmReceivedDetail
    Inherits Form


    Private Sub OnEnterKeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key press stops the Enter from also being processed by txtSearch
            ' before focus moves.
            e.SuppressKeyPress = True
            CurrencyTextBoxX7.Focus()
        End If
    End Sub

    Private Sub OnDownKeyDown(sender As Object, e As KeyEventArgs) Handles txtRec.KeyDown
        If e.KeyCode = Keys.Down Then
            e.SuppressKeyPress = True
            CurrencyTextBoxX7.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            ' The text is passed as typed; checking it is left to SaveReceivedDetails.
            SaveReceivedDetails(txtRec.Text)
        End If

    End Sub

    Private Sub OnConfirmDialogClosed(sender As Object, e As EventArgs)
        ReportContext.ActiveDocument.ConfirmDialog.ShowDialog()
    End Sub

    Private Sub ShowReceivedSummary(sender As Object, e As EventArgs) Handles dtpDateInvoice.ValueChanged
        ' The label is rebuilt from CurrencyTextBoxX11's value and dtpDateReceived each time the
        ' invoice date changes.
        lblStaticTaxableP.Text = StringDateHelpers.FormatDayDifference(CurrencyTextBoxX11.Value, dtpDateReceived.Value)
    End Sub

    Private Sub ShowReceivedSummaryCurrency(sender As Object, e As EventArgs)
        ' Same result from control text via CDate, so text that is not a date makes CDate throw.
        lblStaticTaxableP.Text = StringDateHelpers.FormatDayDifference(CDate(CurrencyTextBoxX11.Text), CDate(dtpDateReceived.Text))
    End Sub

    Private Sub UpdateSelectionState(sender As Object, e As EventArgs)
        ' With no rows there is nothing to toggle; otherwise colSelect's visibility follows
        ' chkSelectAll.
        If dgvInvoice.RowCount = 0 Then Exit Sub
        If chkSelectAll.Checked Then
            dgvInvoice.Columns("colSelect").Visible = True
        Else
            dgvInvoice.Columns("colSelect").Visible = False
        End If
    End Sub

    Private Sub ValidateAndFlagItemA(sender As Object, e As EventArgs) Handles CurrencyTextBoxX24.Validated
        ' Empty text becomes "0.00" so CDbl gets a number; then Format gives two decimals, e.g.
        ' "7" becomes "7.00" and "1234.5" becomes "1234.50". Non-numeric text makes CDbl throw.
        If CurrencyTextBoxX24.Text = "" Or CurrencyTextBoxX24.Text.Length = 0 Then CurrencyTextBoxX24.Text = "0.00"
        CurrencyTextBoxX24.Text = Format(CDbl(CurrencyTextBoxX24.Text), "0.00")
    End Sub

    Private Sub ValidateAndFlagItemB(sender As Object, e As EventArgs) Handles CurrencyTextBoxX26.Validated
        If CurrencyTextBoxX26.Text = "" Or CurrencyTextBoxX26.Text.Length = 0 Then CurrencyTextBoxX26.Text = "0.00"
        CurrencyTextBoxX26.Text = Format(CDbl(CurrencyTextBoxX26.Text), "0.00")
    End Sub

    Private Sub ValidateAndFlagItemC(sender As Object, e As EventArgs) Handles CurrencyTextBoxX28.Validated
        If CurrencyTextBoxX28.Text = "" Or CurrencyTextBoxX28.Text.Length = 0 Then CurrencyTextBoxX28.Text = "0.00"
        CurrencyTextBoxX28.Text = Format(CDbl(CurrencyTextBoxX28.Text), "0.00")
    End Sub

    Private Sub ValidateAndFlagItemD(sender As Object, e As EventArgs) Handles CurrencyTextBoxX30.Validated
        If CurrencyTextBoxX30.Text = "" Or CurrencyTextBoxX30.Text.Length = 0 Then CurrencyTextBoxX30.Text = "0.00"
        CurrencyTextBoxX30.Text = Format(CDbl(CurrencyTextBoxX30.Text), "0.00")
    End Sub

    Private Sub ValidateAndFlagItemE(sender As Object, e As EventArgs) Handles CurrencyTextBoxX32.Validated
        If CurrencyTextBoxX32.Text = "" Or CurrencyTextBoxX32.Text.Length = 0 Then CurrencyTextBoxX32.Text = "0.00"
        CurrencyTextBoxX32.Text = Format(CDbl(CurrencyTextBoxX32.Text), "0.00")
    End Sub

    Private Sub MoveSelectedRowUp(sender As Object, e As EventArgs) Handles btnMoveUp.Click
        If dgvInvoice.RowCount = 0 Then Exit Sub
        Try
            With dgvInvoice
                ' The first selected cell fixes both the row to move and the column to reselect;
                ' with no selection this indexing throws and the empty Catch leaves the grid
                ' unchanged.
                Dim RowIndex As Integer = .SelectedCells(0).OwningRow.Index
                If RowIndex = 0 Then Exit Sub
                Dim ColIndex As Integer = .SelectedCells(0).OwningColumn.Index
                Dim Rows As DataGridViewRowCollection = .Rows
                Dim deletingRow As DataGridViewRow = Rows(RowIndex)
                ' Removing then inserting one index earlier swaps with the row above, e.g. row 3
                ' becomes row 2 and the old row 2 becomes row 3.
                Rows.Remove(deletingRow)
                Rows.Insert(RowIndex - 1, deletingRow)
                .ClearSelection()
                ' Reselecting the same column on the moved row lets repeated clicks keep moving
                ' that row.
                .Rows(RowIndex - 1).Cells(ColIndex).Selected = True
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MoveSelectedRowDown(sender As Object, e As EventArgs) Handles btnMoveDown.Click
        If dgvInvoice.RowCount = 0 Then Exit Sub
        Try
            With dgvInvoice
                Dim RowIndex As Integer = .SelectedCells(0).OwningRow.Index
                If RowIndex = .Rows.Count - 1 Then Exit Sub
                Dim ColIndex As Integer = .SelectedCells(0).OwningColumn.Index
                Dim Rows As DataGridViewRowCollection = .Rows
                Dim addingRow As DataGridViewRow = Rows(RowIndex)
                Rows.Remove(addingRow)
                ' After removal the old next row slides up to RowIndex, so inserting at RowIndex +
                ' 1 puts the moved row just below it.
                Rows.Insert(RowIndex + 1, addingRow)
                .ClearSelection()
                .Rows(RowIndex + 1).Cells(ColIndex).Selected = True
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnTabSelectionChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles tabReceived.SelectedTabChanged
        ' Index 0 shows the label and box, 1 or 2 hides them, and any other index leaves them
        ' unchanged.
        Select Case SuperTabControl4.SelectedTabIndex
            Case 0
                LabelX161.Visible = True
                CurrencyTextBoxX10.Visible = True
            Case 1, 2
                LabelX161.Visible = False
                CurrencyTextBoxX10.Visible = False
        End Select
    End Sub

    Private Sub ShowSupplierDialog(sender As Object, e As EventArgs) Handles btnSearchSupplier.Click
        DatabaseModule.UserName = ""
        AppFlags.sFirstEntry = True
        Dim objSup As New frmSupplier
        objSup.ShowDialog()
        objSup.Dispose()
        ' Len > 0 alone decides this, so any non-empty name, even spaces only, reaches
        ' FillReceivedDetail.
        If Len(DatabaseModule.UserName) > 0 Or (Trim(DatabaseModule.UserName) = "") = False Then
            FillReceivedDetail(DatabaseModule.UserName)
        End If
        ' Clearing again keeps the chosen name from lingering in the shared field.
        DatabaseModule.UserName = ""
        txtSupplierName.Focus()
    End Sub
End Class
