' Event handlers for the bill-detail form's item grid and entry fields. A cell click on ItemsGrid
' does one of two things: it places the shared _billDatePicker over a grvInvBillDet cell, or it
' passes the column name to ApplyEntryText, which may remove the current row. The picker's
' ValueChanged handler writes the formatted date back into the current cell. Ending an edit in one
' watched column rewrites cells of that row and then calls CalculateBillTotals, which row removal
' also calls. Key handlers compare the key against values read from ResourceReader and forward the
' same StringTable2 key string through SendKeys.
Imports BelriRia.RibbonOutlookBar
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports Support
Partial Public Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

#Region "============ Column - Below Line ============"

    ''' <summary>
    ''' Maps Checked to one of two values read from ResourceReader; CByte raises an overflow error
    ''' if the value read lies outside 0 to 255.
    ''' </summary>
    Private Function GetCheckStateValue(ByRef pCheck As System.Windows.Forms.CheckBox) As Byte
        If pCheck.Checked Then
            Return CByte(ResourceReader.ReadInt32(50736))
        Else
            Return CByte(ResourceReader.ReadInt32(50740))
        End If
    End Function

#End Region

#Region "==================== grvInvBillDet Grid ===================="

    Private Sub HandleGridCellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ItemsGrid.CellContentClick
    End Sub

    ''' <summary>
    ''' A double-click on the header of the first column the grid shows (column 0, the item code, is
    ''' hidden) opens the caption and font window on the grid's column 0 (language "0": the
    ''' first-language view). Mono's grid raises MouseDoubleClick there, not ColumnHeaderMouseDoubleClick.
    ''' </summary>
    Private Sub EditDetailCaption(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ItemsGrid.MouseDoubleClick
        Dim hit As DataGridView.HitTestInfo = ItemsGrid.HitTest(e.X, e.Y)
        ' HitTest maps the mouse point to a grid region, so a double-click on cells or on any
        ' other header exits. First throws if the grid has no visible column.
        If hit.Type <> DataGridViewHitTestType.ColumnHeader OrElse hit.ColumnIndex <> ItemsGrid.Columns.Cast(Of DataGridViewColumn)().First(Function(column) column.Visible).Index Then Exit Sub
        ' The caption is set before frmDetail is created, and ShowDialog(Me) blocks this form
        ' until that window closes.
        DatabaseModule.Caption = "0"
        Dim detail As New frmDetail()
        detail.ShowDialog(Me)
    End Sub

    Private Sub ShowDatePickerForCell(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ItemsGrid.CellClick
        Dim myRect As Rectangle
        ' The column index is shifted by an offset read from ResourceReader. For example, with an
        ' offset of 3, column 3 gets the date picker and column 8 the row action.
        Select Case e.ColumnIndex - ResourceReader.ReadInt32(50744)
            Case 0
                ' Adding the one shared picker to the grid's controls lets the grid-relative
                ' rectangle from GetCellDisplayRectangle serve directly as its Size and Location.
                grvInvBillDet.Controls.Add(_billDatePicker)
                _billDatePicker.Format = CType(ResourceReader.ReadInt32(50748), DateTimePickerFormat)
                myRect = grvInvBillDet.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, ResourceReader.ReadInt32(50752) <> 0)
                With _billDatePicker
                    .Size = New Size(myRect.Width, myRect.Height)
                End With
                _billDatePicker.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(50756))
                With _billDatePicker
                    .Location = New Point(myRect.X, myRect.Y)
                End With
                ' When the current cell holds no date, the handler exits after sizing and placing
                ' the picker, so its value, visibility and handlers stay as they were.
                If Not IsDate(grvInvBillDet.CurrentCell.Value) Then Exit Sub
                _billDatePicker.Value = CDate(grvInvBillDet.CurrentCell.Value)
                _billDatePicker.Visible = ResourceReader.ReadInt32(50760) <> 0
                ' Removing both handlers before adding them keeps one subscription each however
                ' often a date cell is clicked; otherwise each click would add another call to
                ' OnDatePickerChanged.
                RemoveHandler _billDatePicker.ValueChanged, AddressOf OnDatePickerChanged
                RemoveHandler _billDatePicker.PreviewKeyDown, AddressOf OnDatePickerPreviewKeyDown
                AddHandler _billDatePicker.ValueChanged, AddressOf OnDatePickerChanged
                AddHandler _billDatePicker.PreviewKeyDown, AddressOf OnDatePickerPreviewKeyDown
            Case 5
                ' ApplyEntryText compares the column's Name, so renaming that column changes
                ' whether clicking it removes the row.
                Me.ApplyEntryText(grvInvBillDet.Columns(e.ColumnIndex).Name)
                Call cmbBillDetCus.Focus()
        End Select
    End Sub

    Private Sub OnDatePickerChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Writes a string formatted with the StringTable2 pattern, not a Date, into whichever cell
        ' is current when the picker changes.
        grvInvBillDet.CurrentCell.Value = Format(_billDatePicker.Value, StringTable2.GetString(22572))
    End Sub

    Private Sub OnDatePickerPreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        ' PreviewKeyDown runs before the picker's own key handling, so the matched key is
        ' forwarded as the StringTable2 key string.
        If CInt(e.KeyCode) = ResourceReader.ReadInt32(50764) Then SendKeys.Send(StringTable2.GetString(11733))
    End Sub

    Private Sub ApplyEntryText(ByVal pText As String)
        ' Both the ignoreCase flag and the expected Compare result are read from ResourceReader,
        ' so those values decide what counts as a match. On a match the current row is removed and
        ' the totals are recalculated.
        If String.Compare(pText, StringTable2.GetString(9452), ResourceReader.ReadInt32(50768) <> 0) = ResourceReader.ReadInt32(50772) Then
            grvInvBillDet.Rows.Remove(grvInvBillDet.CurrentRow)
            CalculateBillTotals()
        End If
        ' Focus returns to cmbBillDetCus whether or not a row was removed.
        Call cmbBillDetCus.Focus()
    End Sub

    Private Sub OnGridCellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ItemsGrid.CellEnter
        ' Runs on every cell entry and sets the picker's visibility to a fixed read flag,
        ' whichever column is entered.
        _billDatePicker.Visible = ResourceReader.ReadInt32(50776) <> 0
    End Sub

    Private Sub HandleGridCellValueCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ItemsGrid.CellEndEdit
        Dim colIndex As Integer = e.ColumnIndex
        ' Only an edit ending in this one column changes the row and the totals; edits in other
        ' columns leave both untouched.
        If colIndex = ResourceReader.ReadInt32(50780) Then
            ' Cell values are Object, so > and * are resolved at run time on whatever the cells
            ' hold. When the first compared cell exceeds the second, a value is copied between two
            ' more cells of the same row.
            If grvInvBillDet.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(50784)).Value > grvInvBillDet.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(50788)).Value Then grvInvBillDet.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(50796)).Value = grvInvBillDet.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(50800)).Value
            ' Stores the product of two cells of the row, for example 4 and 2.5 give 10. This runs
            ' after the copy above, so a factor that was just copied into uses its new value.
            grvInvBillDet.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(50804)).Value = grvInvBillDet.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(50808)).Value * grvInvBillDet.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(50812)).Value
            ' Called last so the totals see the rewritten cells.
            CalculateBillTotals()
        End If
    End Sub

    Private Sub OnGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ItemsGrid.KeyDown
        ' On a matching key the event is marked from a read flag and the StringTable2 key string
        ' is sent. OnGridKeyUp repeats this test on release with its own read value.
        If CInt(e.KeyCode) = ResourceReader.ReadInt32(50816) Then
            e.Handled = ResourceReader.ReadInt32(50820) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub UpdateDueDays(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpBillDate.ValueChanged, DueDatePicker.ValueChanged
        ' The handler is wired to dtpBillDate and DueDatePicker but reads the dtlBillDate and
        ' dtlBillDueDate texts. CDate raises an InvalidCastException if either text cannot be read
        ' as a date.
        txtBillNoDay.Text = StringDateHelpers.FormatDayDifference(CDate(dtlBillDate.Text), CDate(dtlBillDueDate.Text))
    End Sub

    Private Sub OnGridKeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ItemsGrid.KeyUp
        If CInt(e.KeyCode) = ResourceReader.ReadInt32(50824) Then
            e.Handled = ResourceReader.ReadInt32(50828) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub UpdateDueDaysOnLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DueDatePicker.Leave
        ' Refreshes txtBillNoDay when DueDatePicker loses focus, even when its value did not
        ' change.
        txtBillNoDay.Text = StringDateHelpers.FormatDayDifference(CDate(dtlBillDate.Text), CDate(dtlBillDueDate.Text))
    End Sub

#End Region

#Region "==================== Textbox : KeyPress ===================="

    Private Sub OnAmountKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInvTotal.KeyPress
        ' The matched character is replaced by the StringTable2 key string. Any other character is
        ' kept or blocked by the result of IsWeekendDay on its character code.
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(50832) Then
            e.Handled = ResourceReader.ReadInt32(50836) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub OnQuantityKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOrderQTYValue.KeyPress
        Dim isAccept As Byte
        If (Not cusOrderAvgWeight.IsNull OrElse Not cusOrderAvgWeight.IsNullOrEmpty) Then
            isAccept = CByte(ResourceReader.ReadInt32(50840))
        Else
            isAccept = CByte(ResourceReader.ReadInt32(50844))
        End If

        If CBool(isAccept) Then
            e.Handled = ResourceReader.ReadInt32(50848) <> 0
        Else
            e.Handled = ResourceReader.ReadInt32(50852) <> 0
        End If
        ' As in OnAmountKeyPress, the matched character sends the StringTable2 key string and
        ' other characters go through IsWeekendDay on their code.
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(50856) Then
            e.Handled = ResourceReader.ReadInt32(50860) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub FilterKeyPressDecimal(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcurrancyrate.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(50864) Then
            e.Handled = ResourceReader.ReadInt32(50868) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            ' Every other character gets one fixed read flag, so this filter accepts or blocks all
            ' such characters alike, whichever one was typed.
            e.Handled = ResourceReader.ReadInt32(50872) <> 0
        End If
    End Sub

    Private Sub FilterKeyPressNumeric(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCopies.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(50876) Then
            e.Handled = ResourceReader.ReadInt32(50880) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            ' Same fixed-flag rule as the currency-rate filter: the typed character does not
            ' affect the outcome.
            e.Handled = ResourceReader.ReadInt32(50884) <> 0
        End If
    End Sub

    Private Sub FilterKeyPressSpace(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRefBillNo.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(50888) Then
            e.Handled = ResourceReader.ReadInt32(50892) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            ' Characters other than the matched one are all treated alike through a single read
            ' flag.
            e.Handled = ResourceReader.ReadInt32(50896) <> 0
        End If
    End Sub

    Private Sub FilterKeyPressTab(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtReference.KeyPress
        If Asc(e.KeyChar) = ResourceReader.ReadInt32(50900) Then
            e.Handled = ResourceReader.ReadInt32(50904) <> 0
            SendKeys.Send(StringTable2.GetString(11733))
        Else
            ' Same rule for txtReference: one read value selects the forwarded key, and one flag
            ' covers every other character.
            e.Handled = ResourceReader.ReadInt32(50908) <> 0
        End If
    End Sub

#End Region

End Class
