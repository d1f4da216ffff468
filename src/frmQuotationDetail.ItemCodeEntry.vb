' Looks up an item by the text typed in the search box and merges it into the quotation grid. It
' builds a query from the search text, runs it on the shared connection in DatabaseModule, and
' reads only the first returned record. If a grid row already holds that item, the row's quantity,
' line value and totals are updated. Otherwise a new row is filled from the record's fields. The
' search box is cleared afterwards.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

#Region "Functions"
    ''' <summary>
    ''' The return value starts from a stored flag and is replaced only when a row is updated, added
    ''' or rejected.
    ''' </summary>
    Private Function SaveQuotationDetail(Optional searchText As String = "") As Boolean
        Dim cmd As OleDbCommand
        Dim newRowIndex As Long
        ' If the query returns no record, this initial value is returned unchanged.
        Dim isSaved As Boolean = (ResourceReader.ReadInt32(100152) <> 0)
        Dim isFound As Boolean
        Dim rowIndex As Integer
        Dim amount As Double
        Dim discount As Double

        ' The checkbox and a flag comparison pick one of two query prefixes. Single quotes are
        ' doubled to keep the text inside the SQL literal, so O'Neil becomes O''Neil.
        If chkAlternateSearch.Checked And AppFlags.AlternateSearchEnabled = (ResourceReader.ReadInt32(100156) <> 0) Then
            DatabaseModule.SqlText = StringTable2.GetString(9471) & Replace(searchText, "'", "''") & StringTable2.GetString(10035)
        Else
            DatabaseModule.SqlText = StringTable2.GetString(10078) & Replace(searchText, "'", "''") & StringTable2.GetString(10035)
        End If
        ' The connection is opened only when its state matches the stored value; otherwise the
        ' existing state is kept as is.
        If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(100160) Then
            DatabaseModule.Connection.Open()
        End If
        cmd = New OleDbCommand()
        cmd.Connection = DatabaseModule.Connection
        cmd.CommandText = DatabaseModule.SqlText
        ' The reader goes into the shared DatabaseModule.Reader, so it must be closed before
        ' another query reuses that slot.
        DatabaseModule.Reader = cmd.ExecuteReader()
        Try
        newRowIndex = dgvItems.RowCount
        ' Only the first record is used; any further matches are ignored.
        DatabaseModule.Reader.Read()
        If DatabaseModule.Reader.HasRows Then
            isFound = (ResourceReader.ReadInt32(100164) <> 0)
            ' The loop stops at the first row whose item cell equals the record's key, so only one
            ' existing row is ever updated.
            For rowIndex = ResourceReader.ReadInt32(100168) To dgvItems.RowCount - ResourceReader.ReadInt32(100172)
                If dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(100176)).Value = DatabaseModule.Reader(StringTable2.GetString(8966)) Then
                    ' Adds a stored increment to the quantity cell and re-formats the result with
                    ' the shared number format.
                    dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(100184)).Value = Format(CDbl(dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(100188)).Value) + ResourceReader.ReadDouble(100192), StringTable2.GetString(10638))
                    amount = CDbl(dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(100200)).Value * dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(100204)).Value)
                    If chkDiscountAsAmount.Checked Then
                        ' In discount-as-amount mode the discount is subtracted directly: an
                        ' amount of 200 with a discount of 15 gives 185.
                        dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(100208)).Value = amount - dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(100212)).Value
                    Else
                        ' Otherwise the discount cell is scaled against a stored divisor. With an
                        ' amount of 200 and a cell value of 10, the line value is 200 -
                        ' 200*10/divisor.
                        discount = CDbl(amount * dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(100216)).Value / ResourceReader.ReadInt32(100220))
                        dgvItems.Rows(rowIndex).Cells(ResourceReader.ReadInt32(100224)).Value = amount - discount
                    End If
                    ' Totals are recalculated straight after the row changes so the summary
                    ' matches the grid.
                    CalculateTotals()
                    isFound = (ResourceReader.ReadInt32(100228) <> 0)
                    isSaved = (ResourceReader.ReadInt32(100232) <> 0)
                    Exit For
                End If
            Next
            If isFound = (ResourceReader.ReadInt32(100240) <> 0) Then
                If AppFlags.IsQuietMode Then
                    ' In quiet mode, a row-count check can reject the item. It then shows a
                    ' message, clears the search box and returns before any row is added.
                    If (dgvItems.RowCount < ResourceReader.ReadInt32(100244)) = (ResourceReader.ReadInt32(100248) <> 0) Then
                        MessageBox.Show(StringTable2.GetString(18741), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(100252), MessageBoxButtons), CType(ResourceReader.ReadInt32(100256), MessageBoxIcon))
                        DatabaseModule.Reader.Close()
                        cmd.Dispose()
                        txtSearch.Clear()
                        txtSearch.Focus()
                        isSaved = (ResourceReader.ReadInt32(100260) <> 0)
                        Return isSaved
                    End If
                End If
                ' The new row is filled at the index equal to the row count captured before the
                ' scan.
                dgvItems.Rows.Add(newRowIndex)
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100272)).Value = DatabaseModule.Reader(StringTable2.GetString(8966))
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100276)).Value = DatabaseModule.Reader(StringTable2.GetString(8985))
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100280)).Value = DatabaseModule.Reader(StringTable2.GetString(9004))
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100284)).Value = Format(CDbl(DatabaseModule.Reader(StringTable2.GetString(9027))), StringTable2.GetString(10638))
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100288)).Value = StringTable2.GetString(18971)
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100292)).Value = DatabaseModule.Reader(StringTable2.GetString(18453))
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100296)).Value = StringTable2.GetString(10638)
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100300)).Value = StringTable2.GetString(12928)
                ' The line value is the product of two cells that were just filled for this row.
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100304)).Value = dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100308)).Value * dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100312)).Value
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100316)).Value = DatabaseModule.Reader(StringTable2.GetString(18495))
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100320)).Value = DatabaseModule.Reader(StringTable2.GetString(18510))
                dgvItems.Rows(CInt(newRowIndex)).Cells(ResourceReader.ReadInt32(100324)).Value = DatabaseModule.Reader(StringTable2.GetString(18529))
                CalculateTotals()
                isSaved = (ResourceReader.ReadInt32(100328) <> 0)
            End If
        End If
        Finally
            ' Runs on every exit from the Try block, including the early return and any exception
            ' thrown while the grid is being updated.
            DatabaseModule.Reader.Close()
            cmd.Dispose()
        End Try
        ' Reached only when nothing threw and the quiet-mode branch did not return early.
        txtSearch.Text = ""
        txtSearch.Focus()
        Return isSaved
    End Function

#End Region

End Class
