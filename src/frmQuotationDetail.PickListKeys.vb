' Keyboard and change handlers for the quotation detail form's pick controls. Enter in the length
' or width box writes a formatted dimension into cmbPickDimension, and Down or Enter in the other
' handlers opens the category item drop-down. Auto-complete for cmbPickCat is reloaded from one of
' two sources, and a checkbox locks a grid column.
Imports BelriRia.SharedClass
Imports Support

Partial Public Class frmQuotationDetail

    ''' <summary>
    ''' The quantity drop-down is closed first. In both branches one list feeds PopulateAutoComplete
    ''' and UpdateCatPickListSource, so suggestions and items match.
    ''' </summary>
    Private Sub InitializeAutoComplete(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CloseItemPickListDropDown(cmbPickQty)

        If IsCatPickListVisible Then

            ' Suggest mode reads the combo's own ListItems, which UpdateCatPickListSource fills
            ' below.
            cmbPickCat.AutoCompleteMode = AutoCompleteMode.Suggest
            cmbPickCat.AutoCompleteSource = AutoCompleteSource.ListItems

            Dim _AutoCompleteList As AutoCompleteStringCollection

            _AutoCompleteList = GetDataForItemPickList()

            PopulateAutoComplete(_AutoCompleteList)
            UpdateCatPickListSource(_AutoCompleteList)

        Else
            ' With the pick list hidden, built-in auto-complete is off, but names without
            ' dimension are still loaded.
            cmbPickCat.AutoCompleteMode = AutoCompleteMode.None
            cmbPickCat.AutoCompleteSource = AutoCompleteSource.None

            Dim _AutoCompleteList As AutoCompleteStringCollection

            _AutoCompleteList = GetCatNameWithoutDimension()

            PopulateAutoComplete(_AutoCompleteList)
            UpdateCatPickListSource(_AutoCompleteList)

        End If

    End Sub

    Private Sub HandleSpecialKeyDownFirst(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Handled stops the combo's default Down processing, so the arrow opens the drop-down
        ' instead. The other HandleSpecialKeyDown handlers do the same.
        If e.KeyCode = Keys.Down Then
            e.Handled = True
            ShowCatItemDropDown(cmbPickCat, cmbPickQty)
        End If

    End Sub

    Private Sub HandleSpecialKeyDownSecond(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Down Then
            e.Handled = True
            ShowCatItemDropDown(cmbPickCat, cmbPickQty)
        End If

    End Sub

    Private Sub HandleSpecialKeyDownThird(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then
            e.Handled = True
            ShowCatItemDropDown(cmbPickCat, cmbPickQty)
        End If
    End Sub

    Private Sub HandleSpecialKeyDownFourth(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Down Then
            e.Handled = True
            ShowCatItemDropDown(cmbPickCat, cmbPickQty)
        End If

    End Sub


    Private Sub FilterKeyPressFirst(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLength.KeyPress

        ' Keys.Enter is 13, the carriage-return KeyChar. Assigning 1 to Handled converts to True.
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = 1
            ' Empty or non-numeric text is skipped, as CDbl would throw on it. A length of 12.5 goes in as 12.5, then the
            ' separator, then 0, so width is 0.
            If IsNumeric(txtLength.Text) Then cmbPickDimension.Text = FormatDimension(CDbl(txtLength.Text) & LBXDimensionSeparatorComboSeparate & "0")
        Else
            ' For other characters, the helper's result for the character code decides whether the
            ' keystroke is swallowed.
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If

    End Sub

    Private Sub FilterKeyPressSecond(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWidth.KeyPress


        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = 1
            ' Mirrors the length box: a width of 8 gives "0", the separator, then 8, so length is
            ' 0.
            If IsNumeric(txtWidth.Text) Then cmbPickDimension.Text = FormatDimension("0" & LBXDimensionSeparatorComboSeparate & CDbl(txtWidth.Text))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If

    End Sub

    Private Sub HandleSpecialKeyDownFifth(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then
            e.Handled = True
            ShowCatItemDropDown(cmbPickCat, cmbPickQty)
        End If
    End Sub

    Private Sub RecalculateTotal(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Both pickers' text is converted with CDate, and the helper's result for the pair is
        ' shown.
        txtDayDifference.Text = StringDateHelpers.FormatDayDifference(CDate(dtpFromDate.Text), CDate(dtpToDate.Text))
    End Sub

    Private Sub ValidateCurrentRow(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An empty grid changes nothing. Otherwise the variable is reused for the checkbox state,
        ' which sets the column's ReadOnly.
        Dim hasNoRows As Boolean = grdItems.RowCount = 0
        If hasNoRows Then
        Else
            hasNoRows = chkLockColumn.Checked
            If hasNoRows Then
                grdItems.Columns("").ReadOnly = True
            Else
                grdItems.Columns("").ReadOnly = False
            End If
        End If
    End Sub

    Private Sub FilterKeyPressThird(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' Enter opens the category item drop-down. Other characters go through the same helper
        ' filter as the size boxes.
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            ShowCatItemDropDown(cmbPickCat, cmbPickQty)
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If

    End Sub

End Class
