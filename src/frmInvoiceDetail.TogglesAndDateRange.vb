' Event handlers for the invoice detail form. Two checkboxes switch a target control and a named
' grid column, txtSelection filters keystrokes, and a change to either date picker recomputes
' lblDayDifference. Every flag, key code and count comes from ResourceReader and every text from
' StringTable2, so each handler compares against stored values rather than literals.
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits Form

    Private Sub ToggleOptionClicked(sender As Object, e As EventArgs) Handles chkToggleOption.Click
        ' Each branch passes a Boolean made by testing a stored integer against zero, so the
        ' stored values decide which state each checkbox position gives ctlToggleTarget.
        If BoolConverter.Invoke(chkToggleOption) Then
            Holder029.Invoke(ctlToggleTarget, ResourceReader.ReadInt32(73320) <> 0)
        Else
            Holder029.Invoke(ctlToggleTarget, ResourceReader.ReadInt32(73324) <> 0)
        End If
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles txtSelection.KeyDown
        ' On a matching key code, e gets a stored flag through SuppressKeyPressSetter, and the
        ' same StringTable2 entry used in HandleKeyPress goes to SlotHolder130.
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(73328) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(73332) <> 0)
            SlotHolder130.Invoke(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub HandleKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSelection.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(73336) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(73340) <> 0)
            SlotHolder130.Invoke(StringTable2.GetString(11733))
        Else
            ' For any other character, StringDateHelpers.IsWeekendDay on its code decides the
            ' Handled flag.
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub OnFromDateChanged(sender As Object, e As EventArgs) Handles dtpFromDate.ValueChanged
        SlotHolder075.Invoke(lblDayDifference, StringDateHelpers.FormatDayDifference(InstanceHolder115.Invoke(dtpFromDate), InstanceHolder115.Invoke(dtpToDate)))
    End Sub

    Private Sub OnToDateChanged(sender As Object, e As EventArgs) Handles dtpToDate.ValueChanged
        ' Fills the same label as OnFromDateChanged, but reads each date through ControlTextGetter
        ' and ValueToDateConverter first.
        SlotHolder075.Invoke(lblDayDifference, StringDateHelpers.FormatDayDifference(ValueToDateConverter.Invoke(ControlTextGetter.Invoke(dtpFromDate)), ValueToDateConverter.Invoke(ControlTextGetter.Invoke(dtpToDate))))
    End Sub

    Private Sub ToggleConfirmColumn(sender As Object, e As EventArgs) Handles chkConfirm.Click
        ' When the grid's limit equals the stored value, the checkbox leaves the column untouched.
        If RowCountReader.GetLimit(_dataGridView) = ResourceReader.ReadInt32(73344) Then
            Exit Sub
        ElseIf BoolConverter.Invoke(chkConfirm) Then
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(_dataGridView), StringTable2.GetString(113577)), ResourceReader.ReadInt32(73348) <> 0)
        Else
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(_dataGridView), StringTable2.GetString(113577)), ResourceReader.ReadInt32(73352) <> 0)
        End If
    End Sub
End Class
