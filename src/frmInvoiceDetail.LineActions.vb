' Handles the line-item actions of the invoice detail form: clicks on grid cells, the selection
' checkbox and the customer search button. A grid click is routed by column to ApplyEnteredCode,
' which appends and fills a new row, or to ApplyItemChange, which removes the current row. Both
' methods finish through RecalculateTotals, so the totals follow each row change. The customer
' search gets its result back through DatabaseModule.UserName. That field is cleared before and
' after the dialog, so a value left from an earlier lookup is not reused.
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits Form

    Private Sub HandleGridCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _dataGridView.CellClick
        ' The clicked column index is shifted by an offset read from resources before matching, so
        ' the case numbers are relative positions. Values 0, 1 and 5 are matched but do nothing,
        ' and any unlisted value falls through silently.
        Select Case CellEventColumnIndexReader.Invoke(e) - ResourceReader.ReadInt32(68668)
            Case 0, 1
            Case 5
            Case 9
                ' ApplyEnteredCode receives and tests the clicked column's name, not the cell's
                ' contents.
                ApplyEnteredCode(ColumnNameReader.Invoke(ColumnAtIndexGetter.Invoke(GridColumnsGetter.Invoke(_dataGridView), CellEventColumnIndexReader.Invoke(e))))
            Case 10
                ApplyItemChange(ColumnNameReader.Invoke(ColumnAtIndexGetter.Invoke(GridColumnsGetter.Invoke(_dataGridView), CellEventColumnIndexReader.Invoke(e))))
                ' ApplyItemChange also passes txtItemCode to Holder043, so that call happens twice
                ' for this column.
                Holder043.Invoke(txtItemCode)
            Case 16
                DatabaseModule.Caption = StringTable2.GetString(35925)
                ' The form is stored on ReportContext.ActiveDocument before it is shown, so it is
                ' reachable through that property while the modal dialog is open.
                ReportContext.ActiveDocument.MessageForm = My.Forms.frmManageDetail
                ModalDialogShower.Invoke(ReportContext.ActiveDocument.MessageForm)
        End Select
    End Sub

    Private Sub ApplyEnteredCode(ByVal value As String)
        ' Nothing happens unless SlotHolder106's result for the value and a fixed string equals a
        ' resource value. The same pattern guards ApplyItemChange with a different string.
        If SlotHolder106.Invoke(value, StringTable2.GetString(109562), ResourceReader.ReadInt32(68672) <> 0) = ResourceReader.ReadInt32(68676) Then
            If AppFlags.IsQuietMode Then
                ' The row-count comparison becomes 1 or 0 and is matched against a resource value.
                ' On a match in quiet mode, a message box is shown and no row is added.
                If If(RowCountReader.GetLimit(_dataGridView) < ResourceReader.ReadInt32(68680), 1, 0) = ResourceReader.ReadInt32(68684) Then
                    MessageBoxShower.Invoke(StringTable2.GetString(124311), StringTable2.GetString(3923), ResourceReader.ReadInt32(68688), ResourceReader.ReadInt32(68692))
                    Exit Sub
                End If
            End If
            EmptyGridRowAdder.Invoke(Holder41.Invoke(_dataGridView))
            ' Each cell write finds its row afresh as the row count minus a resource offset, so
            ' these writes depend on the row added just above. In turn, the cells receive a
            ' boolean, a string, six doubles and an empty string.
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), GridRowCountReader.Invoke(Holder41.Invoke(_dataGridView)) - ResourceReader.ReadInt32(68696))), ResourceReader.ReadInt32(68700)), ResourceReader.ReadInt32(68704) <> 0)
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), GridRowCountReader.Invoke(Holder41.Invoke(_dataGridView)) - ResourceReader.ReadInt32(68708))), ResourceReader.ReadInt32(68712)), StringTable2.GetString(124548))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), GridRowCountReader.Invoke(Holder41.Invoke(_dataGridView)) - ResourceReader.ReadInt32(68716))), ResourceReader.ReadInt32(68720)), ResourceReader.ReadDouble(68724))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), GridRowCountReader.Invoke(Holder41.Invoke(_dataGridView)) - ResourceReader.ReadInt32(68732))), ResourceReader.ReadInt32(68736)), ResourceReader.ReadDouble(68740))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), GridRowCountReader.Invoke(Holder41.Invoke(_dataGridView)) - ResourceReader.ReadInt32(68748))), ResourceReader.ReadInt32(68752)), ResourceReader.ReadDouble(68756))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), GridRowCountReader.Invoke(Holder41.Invoke(_dataGridView)) - ResourceReader.ReadInt32(68764))), ResourceReader.ReadInt32(68768)), ResourceReader.ReadDouble(68772))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), GridRowCountReader.Invoke(Holder41.Invoke(_dataGridView)) - ResourceReader.ReadInt32(68780))), ResourceReader.ReadInt32(68784)), ResourceReader.ReadDouble(68788))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), GridRowCountReader.Invoke(Holder41.Invoke(_dataGridView)) - ResourceReader.ReadInt32(68796))), ResourceReader.ReadInt32(68800)), ResourceReader.ReadDouble(68804))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), GridRowCountReader.Invoke(Holder41.Invoke(_dataGridView)) - ResourceReader.ReadInt32(68812))), ResourceReader.ReadInt32(68816)), "")
            ' Totals are recalculated only after every cell of the new row has been written.
            RecalculateTotals()
        End If
    End Sub

    Private Sub ApplyItemChange(ByVal value As String)
        If SlotHolder106.Invoke(value, StringTable2.GetString(9452), ResourceReader.ReadInt32(68820) <> 0) = ResourceReader.ReadInt32(68824) Then
            ' Removes the grid's current row, then recalculates so the totals no longer include
            ' it.
            GridRowRemover.Invoke(Holder41.Invoke(_dataGridView), CurrentRowReader.Invoke(_dataGridView))
            RecalculateTotals()
        End If
        ' Reached whether or not a row was removed.
        Holder043.Invoke(txtItemCode)
    End Sub

    Private Sub UpdateSelectionState(ByVal sender As Object, ByVal e As EventArgs) Handles chkSelection.CheckedChanged
        ' When checked, the text comes from BuildItemRateText; when unchecked, the text is
        ' cleared. Each branch sets the enabled flag from its own resource value.
        If BoolConverter.Invoke(chkSelection) Then
            BuildItemRateText()
            EnabledFlagSetter.Invoke(txtSelection, ResourceReader.ReadInt32(68828) <> 0)
        Else
            SlotHolder075.Invoke(txtSelection, "")
            EnabledFlagSetter.Invoke(txtSelection, ResourceReader.ReadInt32(68832) <> 0)
        End If
        Holder043.Invoke(txtSelection)
    End Sub

#Region "Options"
    Private Sub SelectCustomer(ByVal sender As Object, ByVal e As EventArgs) Handles _searchCustomerButton.Click
        ' Cleared first so that a name left by an earlier lookup cannot be taken as this dialog's
        ' result.
        DatabaseModule.UserName = ""
        AppFlags.IsCustomerLookup = ResourceReader.ReadInt32(68836) <> 0
        Dim customerForm As frmCustomer = CustomerWindowFactory.Invoke()
        ModalDialogShower.Invoke(customerForm)
        ' VB's Or evaluates both sides, so SlotHolder106 is called even when the first test
        ' already passes. The invoice detail is loaded for the returned name when either test
        ' holds.
        If EmptyStringCheck.Invoke(DatabaseModule.UserName) > ResourceReader.ReadInt32(68840) Or If(SlotHolder106.Invoke(SelfHolder042.Invoke(DatabaseModule.UserName), "", ResourceReader.ReadInt32(68844) <> 0) = ResourceReader.ReadInt32(68848), 1, 0) = ResourceReader.ReadInt32(68852) Then LoadInvoiceDetail(DatabaseModule.UserName)
        ' Cleared again so the name does not stay behind for later readers of
        ' DatabaseModule.UserName.
        DatabaseModule.UserName = ""
        Holder043.Invoke(_customerNameTextBox)
    End Sub
#End Region
End Class
