' Deletes quotations from the order grid and opens a clicked quotation's detail on the quotation
' main form. The delete handler asks for confirmation, then walks the selected rows from last to
' first, running two SQL statements per quotation id, removing each grid row and refreshing the
' record-count label. A click on a grid cell reads the focused row's id and calls
' ShowQuotationDetail with three shared flags raised only around that call. The two key-down
' handlers swallow the Delete key and show a warning instead.
Imports DevExpress.Utils
Imports Support

Partial Public Class frmQuotationMain
    Inherits System.Windows.Forms.Form

    Private Sub DeleteSelectedQuotations(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemDelete.Click
        Dim nQuotationId As Long

        If gvOrderView.RowCount = 0 Then
            Exit Sub
        End If

        ' In quiet mode only an information message is shown and nothing is deleted.
        If AppFlags.IsQuietMode = True Then
            MessageBox.Show(StringTable2.GetString(31967), StringTable2.GetString(9311), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim nSelectedRows() As Integer = gvOrderView.GetSelectedRows()
            If nSelectedRows.Length > 0 Then
                ' Button2 (No) is the default, so pressing Enter cancels the deletion.
                Dim nResponse As Byte = MessageBox.Show(StringTable2.GetString(34148), StringTable2.GetString(32208), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If nResponse = vbNo Then Exit Sub
            End If

            ' BeginUpdate and EndUpdate hold off grid redraws while the selected rows are removed.
            gvOrderView.BeginUpdate()
            Dim nLP As Integer
            Dim nRowHandle As Integer
            Dim strSql As String

            ' Going from the last selected handle back keeps the handles still to visit valid;
            ' with rows 2 and 5 selected, row 5 is deleted first and row 2 keeps its handle.
            For nLP = nSelectedRows.Length - 1 To 0 Step -1
                If CLng(QuotationGridView.GetRowCellValue(QuotationGridView.FocusedRowHandle, QuotationGridView.Columns(StringTable2.GetString(205762))).ToString) = 0 Then Exit Sub
                nRowHandle = nSelectedRows(nLP)
                ' For a negative handle, nQuotationId keeps the value from the previous pass.
                If (nRowHandle < 0) = False Then nQuotationId = CLng(QuotationGridView.GetRowCellValue(nRowHandle, StringTable2.GetString(205762)))
                strSql = StringTable2.GetString(228037) & nQuotationId
                ' The second statement runs only when the first one reports success.
                If _database.ExecuteQuery(strSql) = True Then
                    strSql = StringTable2.GetString(219809) & nQuotationId
                    _database.ExecuteQuery(strSql)
                End If
                gvOrderView.DeleteRow(nRowHandle)
                lblRecordCount.Text = StringTable2.GetString(29531) & QuotationGridView.RowCount & StringTable2.GetString(29550)
                ' Keeps the info label 5 pixels right of the count label as the count text changes
                ' width.
                lblRecordInfo.Left = lblRecordCount.Left + lblRecordCount.Width + 5
            Next nLP

            gvOrderView.EndUpdate()
        End If

    End Sub

    Private Sub HandleGridClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuotationGridView.Click
        If TryCast(gcOrder.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount = 0 Then Exit Sub
        Dim gvView As DevExpress.XtraGrid.Views.Grid.GridView
        gvView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim gHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
        gHitInfo = gvView.CalcHitInfo(TryCast(e, DXMouseEventArgs).Location)
        ' Clicks on column headers do not open a quotation.
        If gHitInfo.InColumn Then Exit Sub

        Try
            _cachedTotal = CLng(QuotationGridView.GetRowCellValue(QuotationGridView.FocusedRowHandle, QuotationGridView.Columns(StringTable2.GetString(205762))).ToString)
            ' Only a positive id opens the detail.
            If IsNothing(_cachedTotal) Or (_cachedTotal > 0) = False Then Exit Sub
            If TryCast(gcOrder.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount = 0 Then Exit Sub

            ' If ShowQuotationDetail throws, these flags stay set and the error text is shown in a
            ' message box.
            DatabaseModule.IsDataLoaded = True
            DatabaseModule.IsRowChanged = True
            AppFlags.IsOpeningDetail = True
            ShowQuotationDetail()
            DatabaseModule.IsDataLoaded = False
            DatabaseModule.IsRowChanged = False
            AppFlags.IsOpeningDetail = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, StringTable2.GetString(3688), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub OnSelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim bIsEnabled As Boolean = cmbCustomer.Enabled
    End Sub

    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            ' Marking the key handled keeps the grid from acting on Delete.
            e.Handled = True
            Call ShowWarningMessage(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub HandleAlternateKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            e.Handled = True
            Call ShowWarningMessage(StringTable2.GetString(11733))
        End If
    End Sub
End Class
