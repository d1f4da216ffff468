' Keyboard, grid and button handlers for the employee form. KeyPress and KeyDown on the salary,
' number and last-name boxes compare the key with a value from ResourceReader. On a match they set
' the event flag and pass a StringTable2 text to SlotHolder130.Execute. A grid double-click stores
' a cell of the selected row in DatabaseModule.UserName and closes the form. The filter button
' shows frmCalendarEmployee, then, depending on DatabaseModule.IsInitialized, rebinds the grid and
' rebuilds its group summaries.
Imports Support

Partial Public Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub AmountKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSalary.KeyPress
        ' The char code of the pressed key is compared with a stored number. On a match, Handled
        ' is true only if a second stored number is nonzero.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(42928) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(42932) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            ' For any other character, Handled takes the helper's result for the char code. True
            ' stops the text box from receiving the character.
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub CodeKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEmployeeNumber.KeyPress
        ' Same shape as AmountKeyPress, but it reads its own pair of stored numbers, so the
        ' employee-number box can react to a different key.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(42936) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(42940) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub NameKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEmployeeLastName.KeyPress
        ' The last-name box follows the same pattern with a third pair of stored numbers.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(42944) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(42948) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub OnSpacerEvent(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

    Private Sub OnAmountKeyDown(sender As Object, e As KeyEventArgs) Handles txtSalary.KeyDown
        ' KeyDown fires before KeyPress. Setting SuppressKeyPress to true also blocks the KeyPress
        ' event for this key.
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(42952) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(42956) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnCodeKeyDown(sender As Object, e As KeyEventArgs) Handles txtEmployeeNumber.KeyDown
        ' The employee-number box mirrors OnAmountKeyDown with its own stored numbers.
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(42960) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(42964) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnBlankEvent(sender As Object, e As EventArgs) Handles Me.Deactivate
    End Sub

    Private Sub OnNameKeyDown(sender As Object, e As KeyEventArgs) Handles txtEmployeeLastName.KeyDown
        ' This handler passes the same StringTable2 text to SlotHolder130 as the other five key
        ' handlers.
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(42968) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(42972) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnBlankKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEmployeeEmail.KeyPress
    End Sub

    Private Sub SelectFocusedEmployee(sender As Object, e As EventArgs) Handles gridEmployee.DoubleClick
        ' When the row count equals the stored number, the empty Then branch leaves the form open
        ' and changes nothing.
        If ViewRowCountReader.Invoke(GridViewCaster.TryCastToGridView(MainViewGetter.Invoke(grdEmployee))) = ResourceReader.ReadInt32(42976) Then
        Else
            ' One entry of the selected-row handles, picked by a stored index, gives the row whose
            ' named cell goes through SharedHolder062.Execute into DatabaseModule.UserName.
            DatabaseModule.UserName = SharedHolder062.Execute(GridViewCellValueReader.Invoke(gvEmployee, SelectedRowHandlesReader.Invoke(gvEmployee)(ResourceReader.ReadInt32(42980)), StringTable2.GetString(77712)))
            ' The form closes only after UserName has been assigned.
            FormCloser.Invoke(Me)
        End If
    End Sub

    Private Sub OnFilterByDateClick(sender As Object, e As EventArgs) Handles btnFilter.Click
        ' The calendar form is stored in ReportContext.ActiveDocument.Instance first, and that
        ' same instance is then shown.
        ReportContext.ActiveDocument.Instance = My.Forms.frmCalendarEmployee
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.Instance)
        ' IsInitialized is turned into 1 or 0 for the comparison. When it matches the stored
        ' number, the grid is left untouched.
        If If(DatabaseModule.IsInitialized, 1, 0) = ResourceReader.ReadInt32(42984) Then
        Else
            ' CByte throws OverflowException if the stored value falls outside 0 to 255.
            GridBinder.Invoke(grdEmployee, BuildEmployeeTable(CByte(ResourceReader.ReadInt32(42988)), AppFlags.CurrentMode))
            ConfigureGridColumns2()
            WindowCenterer.Invoke(Me)
            GridRefresher.Invoke(gvEmployee)
            ' The summaries are cleared first, so repeated filter clicks do not pile up copies of
            ' the two items added below.
            ListClearer.Invoke(GroupSummaryGetter.Invoke(gvEmployee))
            GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(gvEmployee), CType(ResourceReader.ReadInt32(42992), DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode))

            Dim mGrpSummaryComm As DevExpress.XtraGrid.GridGroupSummaryItem = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(mGrpSummaryComm, StringTable2.GetString(17178))
            SummaryTypeSetter.Invoke(mGrpSummaryComm, CType(ResourceReader.ReadInt32(42996), DevExpress.Data.SummaryItemType))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(gvEmployee), mGrpSummaryComm)

            ' Unlike the first item, this one gets a display format and is placed under the column
            ' that has the same name as its field.
            Dim mGrpSummary As DevExpress.XtraGrid.GridGroupSummaryItem = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(mGrpSummary, StringTable2.GetString(27584))
            SummaryTypeSetter.Invoke(mGrpSummary, CType(ResourceReader.ReadInt32(43000), DevExpress.Data.SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(mGrpSummary, StringTable2.GetString(31930))
            GroupFooterColumnSetter.Invoke(mGrpSummary, CypressHolder.Invoke(UnitHolder.Invoke(gvEmployee), StringTable2.GetString(27584)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(gvEmployee), mGrpSummary)
        End If
    End Sub

End Class
