' Handles row actions on the dgvReceive grid of the received-detail form. ValidateAndSave and
' ProcessEntry each first pass the entry text and a fixed string to SlotHolder106.Run, and they
' act only when its result equals a stored integer. ValidateAndSave then appends a row and fills
' it, while ProcessEntry removes the current row. Each grid change is followed by
' CalculateReceivedTotals, so the totals follow the rows. The checkbox handler either loads or
' clears txtDetail and sets its enabled state.
Imports Support

Partial Public Class frmReceivedDetail
    Inherits System.Windows.Forms.Form
    Private Sub ValidateAndSave(ByVal entryText As String)
        ' Everything below runs only when Run returns the stored value; otherwise the method does
        ' nothing, shows no message and does not recalculate totals.
        If SlotHolder106.Run(entryText, StringTable2.GetString(109562), ResourceReader.ReadInt32(118052) <> 0) = ResourceReader.ReadInt32(118056) Then
            If AppFlags.IsQuietMode Then
                ' The comparison becomes 1 or 0, and that number is matched against a stored
                ' value, so that value decides whether a count below the threshold blocks the add.
                ' When the add is blocked, a message box is shown and the method returns before
                ' any row is added.
                If If(RowCountReader.GetLimit(dgvReceive) < ResourceReader.ReadInt32(118060), 1, 0) = ResourceReader.ReadInt32(118064) Then
                    Dim result As DialogResult = MessageBoxShower.Invoke(StringTable2.GetString(124311), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(118068), MessageBoxButtons), CType(ResourceReader.ReadInt32(118072), MessageBoxIcon))
                    Exit Sub
                End If
            End If
            ' The new row must exist before the cell writes, because each write finds its row
            ' again from the current row count.
            EmptyGridRowAdder.Invoke(Holder41.Invoke(dgvReceive))
            ' Each write targets the row at the row count minus a stored offset, in a column read
            ' from resources: one boolean, one string, six doubles from resources, then an empty
            ' string.
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceive), GridRowCountReader.Invoke(Holder41.Invoke(dgvReceive)) - ResourceReader.ReadInt32(118076))), ResourceReader.ReadInt32(118080)), ResourceReader.ReadInt32(118084) <> 0)
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceive), GridRowCountReader.Invoke(Holder41.Invoke(dgvReceive)) - ResourceReader.ReadInt32(118088))), ResourceReader.ReadInt32(118092)), StringTable2.GetString(124548))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceive), GridRowCountReader.Invoke(Holder41.Invoke(dgvReceive)) - ResourceReader.ReadInt32(118096))), ResourceReader.ReadInt32(118100)), ResourceReader.ReadDouble(118104))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceive), GridRowCountReader.Invoke(Holder41.Invoke(dgvReceive)) - ResourceReader.ReadInt32(118112))), ResourceReader.ReadInt32(118116)), ResourceReader.ReadDouble(118120))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceive), GridRowCountReader.Invoke(Holder41.Invoke(dgvReceive)) - ResourceReader.ReadInt32(118128))), ResourceReader.ReadInt32(118132)), ResourceReader.ReadDouble(118136))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceive), GridRowCountReader.Invoke(Holder41.Invoke(dgvReceive)) - ResourceReader.ReadInt32(118144))), ResourceReader.ReadInt32(118148)), ResourceReader.ReadDouble(118152))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceive), GridRowCountReader.Invoke(Holder41.Invoke(dgvReceive)) - ResourceReader.ReadInt32(118160))), ResourceReader.ReadInt32(118164)), ResourceReader.ReadDouble(118168))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceive), GridRowCountReader.Invoke(Holder41.Invoke(dgvReceive)) - ResourceReader.ReadInt32(118176))), ResourceReader.ReadInt32(118180)), ResourceReader.ReadDouble(118184))
            CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceive), GridRowCountReader.Invoke(Holder41.Invoke(dgvReceive)) - ResourceReader.ReadInt32(118192))), ResourceReader.ReadInt32(118196)), "")
            ' Totals are recomputed only after every cell is set, so they include the filled row.
            CalculateReceivedTotals()
        End If
    End Sub
    Private Sub ProcessEntry(ByVal entryText As String)
        If SlotHolder106.Run(entryText, StringTable2.GetString(9452), ResourceReader.ReadInt32(118200) <> 0) = ResourceReader.ReadInt32(118204) Then
            ' The row removed is whichever one the grid reports as current, not necessarily the
            ' newest.
            GridRowRemover.Invoke(Holder41.Invoke(dgvReceive), CurrentRowReader.Invoke(dgvReceive))
            CalculateReceivedTotals()
        End If
        ' This runs whether or not a row was removed.
        Holder043.Invoke(txtReceivedEntry)
    End Sub
    Private Sub OnCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowDetail.CheckedChanged
        ' When the converted state is true, details are loaded before the enabled flag is set;
        ' otherwise the text is cleared first.
        If BoolConverter.Invoke(chkDetail) Then
            LoadDetails()
            EnabledFlagSetter.Invoke(txtDetail, ResourceReader.ReadInt32(118208) <> 0)
        Else
            SlotHolder075.Invoke(txtDetail, "")
            EnabledFlagSetter.Invoke(txtDetail, ResourceReader.ReadInt32(118212) <> 0)
        End If
        ' This applies to txtDetail in both branches.
        Holder043.Invoke(txtDetail)
    End Sub
End Class
