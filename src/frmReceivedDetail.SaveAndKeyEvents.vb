' Handles the save, godown combo, keyboard, recalculation and item-search events of a form that
' edits a received record with a grid of items. OnSaveClicked checks the receipt number text and
' then the item grid's row count. It sets the status through ControlTabSelector, and a failed
' check shows a message and stops. Most key handlers share one shape: when the key code or
' character equals an integer read from ResourceReader, they set Handled or SuppressKeyPress from
' another read flag and pass one StringTable2 entry to SlotHolder130.Execute. The validation and
' selection handlers end with CalculateReceivedTotals, so totals are recomputed after each of
' those events.
Imports Support

Partial Public Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

#Region "Save Events"

    Private Sub OnSaveClicked(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The three tests are joined with Or, not OrElse, so all of them run every time: the
        ' SlotHolder106 result against a read value, the NothingChecker result, and the text
        ' length against another read value. Any one being true makes the number invalid.
        Dim isInvalid As Boolean = SlotHolder106.Execute(Holder045.Invoke(txtReceivedNo), "", ResourceReader.ReadInt32(120100) <> 0) = ResourceReader.ReadInt32(120104) Or NothingChecker.Execute(Holder045.Invoke(txtReceivedNo)) Or TextLengthReader.Invoke(Holder045.Invoke(txtReceivedNo)) = ResourceReader.ReadInt32(120108)
        If isInvalid Then

            ' The message is shown first and then lblStatus is switched to lblNotSaved. The grid
            ' check in the Else branch is skipped.
            MessageBoxShower.Invoke(StringTable2.GetString(92668), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(120112), MessageBoxButtons), CType(ResourceReader.ReadInt32(120116), MessageBoxIcon))

            ControlTabSelector.Invoke(lblStatus, lblNotSaved)
        Else
            ' The grid check is reached only when the number passes. A save is blocked when
            ' RowCountReader.GetLimit on dgvReceivedItems equals the read count.
            isInvalid = RowCountReader.GetLimit(dgvReceivedItems) = ResourceReader.ReadInt32(120120)
            If isInvalid Then

                MessageBoxShower.Invoke(StringTable2.GetString(20708), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(120124), MessageBoxButtons), CType(ResourceReader.ReadInt32(120128), MessageBoxIcon))
                ' lblStatus is not changed in this branch, so it keeps whatever it showed before
                ' the click.
                Holder043.Invoke(txtItemSearch)

            Else
                ' The status moves to lblSaved only when both checks pass, and nothing is written
                ' by this method itself.
                ControlTabSelector.Invoke(lblStatus, lblSaved)

            End If
        End If
    End Sub

#End Region

#Region "Godown Combo Events"

    Private Sub OnLoadComboData(sender As Object, e As EventArgs) Handles cmbGodown.DoubleClick
        ' The caption and ReportContext's instance are set before the dialog opens, so
        ' ModalDialogShower shows frmManageDetail.
        DatabaseModule.Caption = StringTable2.GetString(24949)
        ReportContext.ActiveDocument.Instance = My.Forms.frmManageDetail
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.Instance)
        ' If the reader is not open after ModalDialogShower runs, nothing is loaded and the combo is
        ' left as it was.
        If DatabaseModule.IsReaderOpen Then
            Dim filter As String
            ' _isEditMode is turned into 1 or 0 and compared with a read integer, so which branch
            ' runs depends on that value and not on the flag alone.
            If If(_isEditMode, 1, 0) = ResourceReader.ReadInt32(120132) Then
                ' This branch resets the combo and loads it, then loads it again through ComboBoxQueryTextSetter
                ' with a filter built from _lastLoadTicks. The other branch loads once with the
                ' same three arguments and no filter.
                ComboBoxTextSetter.Invoke(cmbGodown, String.Empty)
                ComboBoxLoader.Invoke(_comboBoxData, cmbGodown, StringTable2.GetString(14205), StringTable2.GetString(14220), StringTable2.GetString(14237))
                ' The filter joins a StringTable2 text with SlotHolder009's result for
                ' _lastLoadTicks through DayHolder. It is rebuilt on each double click, so it
                ' follows the current _lastLoadTicks.
                filter = DayHolder.Execute(StringTable2.GetString(240993), SlotHolder009.Execute(_lastLoadTicks))
                ComboBoxQueryTextSetter.Invoke(_comboBoxData, cmbGodown, filter, StringTable2.GetString(14220))
            Else
                ComboBoxLoader.Invoke(_comboBoxData, cmbGodown, StringTable2.GetString(14205), StringTable2.GetString(14220), StringTable2.GetString(14237))
            End If
        End If
    End Sub

#End Region

#Region "Key Events"

    ''' <summary>
    ''' KeyPressHandledSetter is called for every key press, either with the configured value or with the
    ''' result for that character.
    ''' </summary>
    Private Sub OnKeyPressDigitsOnly(sender As Object, e As KeyPressEventArgs) Handles txtReceivedID.KeyPress
        ' The character code is read once here and again in the Else branch. A match sets Handled
        ' from a read flag and runs SlotHolder130, and any other character gets the value
        ' StringDateHelpers.IsWeekendDay returns for its code.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(120136) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(120140) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub OnKeyDownAccept(sender As Object, e As KeyEventArgs)
        ' KeyCode is cast to Integer so it can be compared with the read value, and a key that
        ' does not match leaves the event untouched.
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(120144) Then
            KeyHandledSetter.Invoke(e, ResourceReader.ReadInt32(120148) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnKeyDownCancel(sender As Object, e As KeyEventArgs)
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(120152) Then
            ' This handler sets SuppressKeyPress instead of Handled. In WinForms, setting it true
            ' also sets Handled and stops the KeyPress that would follow.
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(120156) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnKeyPressDecimal(sender As Object, e As KeyPressEventArgs)
        ' This is the same logic as OnKeyPressDigitsOnly, and the two differ only in which
        ' ResourceReader values they read.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(120160) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(120164) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub OnKeyDownNext(sender As Object, e As KeyEventArgs)
        ' Same pattern as OnKeyDownAccept, with its own key and flag values.
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(120168) Then
            KeyHandledSetter.Invoke(e, ResourceReader.ReadInt32(120172) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnKeyPressIgnored(sender As Object, e As KeyPressEventArgs)
    End Sub

    ''' <summary>
    ''' Unlike the other KeyDown handlers, this one also calls SuppressKeyPressSetter for every key that does
    ''' not match, so it acts on all key presses and not just the configured one.
    ''' </summary>
    Private Sub OnKeyDownPrevious(sender As Object, e As KeyEventArgs)
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(120176) Then
            KeyHandledSetter.Invoke(e, ResourceReader.ReadInt32(120180) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(120184) <> 0)
        End If
    End Sub

#End Region

#Region "Quantity and Rate Events"

    Private Sub OnValidateAndRefresh(sender As Object, e As EventArgs) Handles txtDiscountPercent.Validated
        ' Or runs both checks on txtReceivedQty. If either matches its read value, the box is
        ' given a StringTable2 text before CalculateReceivedTotals, so the totals computed here
        ' read the replaced text. The handler is raised by txtDiscountPercent validation.
        If SlotHolder106.Execute(Holder045.Invoke(txtReceivedQty), "", ResourceReader.ReadInt32(120188) <> 0) = ResourceReader.ReadInt32(120192) Or EmptyStringCheck.Execute(Holder045.Invoke(txtReceivedQty)) = ResourceReader.ReadInt32(120196) Then SlotHolder075.Invoke(txtReceivedQty, StringTable2.GetString(12928))
        CalculateReceivedTotals()
    End Sub

    Private Sub OnValidateAndRefreshItem(sender As Object, e As EventArgs) Handles txtSpecialDiscount.Validated
        ' This mirrors the handler above for txtReceivedRate, is raised by txtSpecialDiscount
        ' validation and writes the same StringTable2 text.
        If SlotHolder106.Execute(Holder045.Invoke(txtReceivedRate), "", ResourceReader.ReadInt32(120200) <> 0) = ResourceReader.ReadInt32(120204) Or EmptyStringCheck.Execute(Holder045.Invoke(txtReceivedRate)) = ResourceReader.ReadInt32(120208) Then SlotHolder075.Invoke(txtReceivedRate, StringTable2.GetString(12928))
        CalculateReceivedTotals()
    End Sub

    Private Sub OnUpdateRowState(sender As Object, e As EventArgs) Handles dgvData.SelectionChanged
        ' The two dgvReceivedItems columns named by StringTable2 entries are shown or hidden
        ' according to chkShowDetails. Each branch reads its own pair of flags, and the handler is
        ' raised by selection changes in dgvData.
        If CheckedStateReader.Invoke(chkShowDetails) Then
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(dgvReceivedItems), StringTable2.GetString(18470)), ResourceReader.ReadInt32(120212) <> 0)
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(dgvReceivedItems), StringTable2.GetString(17147)), ResourceReader.ReadInt32(120216) <> 0)
        Else
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(dgvReceivedItems), StringTable2.GetString(18470)), ResourceReader.ReadInt32(120220) <> 0)
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(dgvReceivedItems), StringTable2.GetString(17147)), ResourceReader.ReadInt32(120224) <> 0)
        End If
        ' Totals are recalculated after the column change in both branches.
        CalculateReceivedTotals()
    End Sub

#End Region

#Region "Item Search Events"

    Private Sub OnAutoCompleteSetup(sender As Object, e As EventArgs) Handles chkItemNameSearch.CheckedChanged
        ' TextResetter runs before the mode, source and list are set, in both branches.
        TextResetter.Invoke(txtItemSearch)
        ' Both branches build a new list through AutoCompleteListFactory and
        ' LoadAutoCompleteItems. Only the mode and source values read from ResourceReader differ.
        If BoolConverter.Invoke(chkItemNameSearch) Then
            AutoCompleteModeSetter.Invoke(txtItemSearch, CType(ResourceReader.ReadInt32(120228), AutoCompleteMode))
            TextBoxAutoCompleteSourceSetter.Invoke(txtItemSearch, CType(ResourceReader.ReadInt32(120232), AutoCompleteSource))
            Dim items As AutoCompleteStringCollection = AutoCompleteListFactory.Execute()
            LoadAutoCompleteItems(items)
            ' The collection is assigned as the source only after LoadAutoCompleteItems has filled
            ' it.
            AutoCompleteSourceSetter.Invoke(txtItemSearch, items)
        Else
            AutoCompleteModeSetter.Invoke(txtItemSearch, CType(ResourceReader.ReadInt32(120236), AutoCompleteMode))
            TextBoxAutoCompleteSourceSetter.Invoke(txtItemSearch, CType(ResourceReader.ReadInt32(120240), AutoCompleteSource))
            Dim items As AutoCompleteStringCollection = AutoCompleteListFactory.Execute()
            LoadAutoCompleteItems(items)
            AutoCompleteSourceSetter.Invoke(txtItemSearch, items)
        End If
        ' Holder043 is applied to txtItemSearch after either branch.
        Holder043.Invoke(txtItemSearch)
    End Sub

#End Region

#Region "Shortcut Key Events"

    Private Sub OnKeyDownClose(sender As Object, e As KeyEventArgs)
        ' The shortcut handlers from here to OnKeyDownHelp share one pattern: set SuppressKeyPress
        ' and call SlotHolder130.Execute with the same StringTable2 entry. They differ only in the
        ' ResourceReader values for the key and the flag.
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(120244) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(120248) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnKeyDownSearch(sender As Object, e As KeyEventArgs)
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(120252) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(120256) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnKeyDownRefresh(sender As Object, e As KeyEventArgs)
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(120260) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(120264) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnKeyDownFind(sender As Object, e As KeyEventArgs)
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(120268) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(120272) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnKeyDownInsert(sender As Object, e As KeyEventArgs)
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(120276) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(120280) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnKeyDownHelp(sender As Object, e As KeyEventArgs)
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(120284) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(120288) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnKeyPressPositiveInteger(sender As Object, e As KeyPressEventArgs)
        ' As in the other KeyPress handlers, the Else branch sets Handled for every other
        ' character from StringDateHelpers.IsWeekendDay.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(120292) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(120296) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e))))
        End If
    End Sub

#End Region

End Class
