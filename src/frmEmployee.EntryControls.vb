' Event handlers for the employee entry form: searching the grid from a key press, building an
' employee number when auto-numbering is checked, and switching the form between its entry and
' idle states. AddEmployee and the cancel handler both go through SetControlsEnabled, and the
' per-control states come from values in ResourceReader rather than literals. Queries are passed
' through the shared Support.DatabaseModule.SqlText field, so each handler sets that field right
' before the call that uses it.
Partial Public Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub HandleKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCriteria1.KeyPress
        ' Plain Or, not OrElse, evaluates both sides, so txtSearch's text is read and checked
        ' twice even when the first test already succeeds; the key itself is only examined when
        ' both tests fail.
        Dim result As Boolean = Support.SlotHolder106.Run(Support.SelfHolder042.Run(Support.Holder045.Invoke(txtSearch)), "", Support.ResourceReader.ReadInt32(42508) <> 0) = Support.ResourceReader.ReadInt32(42512) Or Support.EmptyStringCheck.Run(Support.SelfHolder042.Run(Support.Holder045.Invoke(txtSearch))) = Support.ResourceReader.ReadInt32(42516)
        If Not result Then
            ' Only a key equal to the stored value triggers the search; any other key is left
            ' unhandled and reaches the text box as normal.
            result = Support.InstanceHolder023.Invoke(e) = Support.ResourceReader.ReadInt32(42520)
            If result Then
                ' The key press is marked handled before the text is rewritten.
                Support.KeyPressHandledSetter.Invoke(e, Support.ResourceReader.ReadInt32(42524) <> 0)
                ' Each of these three calls reads txtSearch's current text and writes the result
                ' back, so they run in order, each on the output of the previous one.
                Support.SlotHolder075.Invoke(txtSearch, Support.FiscalYearHolder.Run(Support.SelfHolder042.Run(Support.Holder045.Invoke(txtSearch)), Support.StringTable2.GetString(232), "", Support.ResourceReader.ReadInt32(42528), Support.ResourceReader.ReadInt32(42532), CType(Support.ResourceReader.ReadInt32(42536), CompareMethod)))
                Support.SlotHolder075.Invoke(txtSearch, Support.FiscalYearHolder.Run(Support.SelfHolder042.Run(Support.Holder045.Invoke(txtSearch)), Support.StringTable2.GetString(10647), "", Support.ResourceReader.ReadInt32(42540), Support.ResourceReader.ReadInt32(42544), CType(Support.ResourceReader.ReadInt32(42548), CompareMethod)))
                Support.SlotHolder075.Invoke(txtSearch, Support.FiscalYearHolder.Run(Support.SelfHolder042.Run(Support.Holder045.Invoke(txtSearch)), Support.StringTable2.GetString(10650), "", Support.ResourceReader.ReadInt32(42552), Support.ResourceReader.ReadInt32(42556), CType(Support.ResourceReader.ReadInt32(42560), CompareMethod)))
                ' The grid is rebound to a freshly loaded table, and ConfigureGridColumns runs
                ' afterwards so it works on the columns of that new binding.
                Support.GridBinder.Invoke(grdEmployees, LoadEmployeeTable(Support.ResourceReader.ReadInt32(42564) <> 0, Support.ResourceReader.ReadInt32(42568)))
                ConfigureGridColumns()
            End If
        End If
    End Sub

    Private Sub BuildEmployeeNumber(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoNumber.CheckedChanged
        Dim digits As Byte
        Dim separator As String, numberPrefix As String, yearPart As String
        Dim table As DataTable
        Dim yearValue As Integer
        ' Runs on every check change: checked builds a number from the numbering setup; unchecked
        ' clears the box.
        Dim flag As Boolean = Support.BoolConverter.Invoke(chkAutoNumber)
        If flag Then
            ' The setup query is keyed by the active record id from RecordStore.Defaults,
            ' converted to text and combined with a table string.
            Support.DatabaseModule.SqlText = Support.DayHolder.Run(Support.StringTable2.GetString(18980), Support.SelfHolder007.Run(Support.RecordStore.Defaults.ActiveId))
            table = Support.NumberingSetupReader.Invoke(_dataBase, Support.DatabaseModule.SqlText, Support.StringTable2.GetString(53684), Support.StringTable2.GetString(53893), Support.StringTable2.GetString(54088), Support.StringTable2.GetString(54366))
            ' The prefix, the separator flag, the year flag and the digit count are each read from
            ' one row and column of the same result table.
            numberPrefix = Support.SelfHolder134.Invoke(Support.RowItemReader.Invoke(Support.RowAccessor.Invoke(Support.CommentHolder.Invoke(table), Support.ResourceReader.ReadInt32(42572)), Support.ResourceReader.ReadInt32(42576)))
            separator = ""
            flag = Support.ObjectToBooleanConverter.Invoke(Support.RowItemReader.Invoke(Support.RowAccessor.Invoke(Support.CommentHolder.Invoke(table), Support.ResourceReader.ReadInt32(42580)), Support.ResourceReader.ReadInt32(42584)))
            ' The separator stays empty unless the setup row's flag is true.
            If flag Then separator = Support.StringTable2.GetString(3428)
            yearPart = ""
            flag = Support.ObjectToBooleanConverter.Invoke(Support.RowItemReader.Invoke(Support.RowAccessor.Invoke(Support.CommentHolder.Invoke(table), Support.ResourceReader.ReadInt32(42588)), Support.ResourceReader.ReadInt32(42592)))
            If flag Then
                ' The year comes from the current date, formatted, cut by Formatter and converted
                ' to an integer.
                yearValue = Support.TextToIntegerConverter.Invoke(Support.Formatter.Run(Support.SlotHolder026.Run(Support.CurrentDateTimeReader.Invoke(), Support.StringTable2.GetString(19164)), Support.ResourceReader.ReadInt32(42596)))
                ' Values below the stored threshold are raised by a stored offset before being
                ' formatted again into yearPart.
                flag = yearValue < Support.ResourceReader.ReadInt32(42600)
                If flag Then yearValue = yearValue + Support.ResourceReader.ReadInt32(42604)
                yearPart = Support.Formatter.Run(Support.SelfHolder007.Run(yearValue), Support.ResourceReader.ReadInt32(42608))
            End If
            ' CByte rounds to the nearest whole number (ties go to even) and throws
            ' OverflowException for values outside 0 to 255, so the digit count must lie in that
            ' range.
            digits = CByte(Support.ValueToDoubleConverter.Invoke(Support.SelfHolder134.Invoke(Support.RowItemReader.Invoke(Support.RowAccessor.Invoke(Support.CommentHolder.Invoke(table), Support.ResourceReader.ReadInt32(42612)), Support.ResourceReader.ReadInt32(42616)))))
            Support.DatabaseModule.SqlText = Support.StringTable2.GetString(79708)
            ' The number joins four parts in order: prefix, separator, year part, and the next
            ' auto id formatted with the digit count from the setup.
            Support.SlotHolder075.Invoke(txtEmployeeNumber, Support.SharedHolder138.Run(numberPrefix, separator, yearPart, Support.Formatter.Run(Support.DayHolder.Run(Support.StringTable2.GetString(19502), Support.SlotHolder009.Run(Support.NextAutoIdReader.Invoke(_dataBase, Support.DatabaseModule.SqlText))), digits)))
        Else
            Support.SlotHolder075.Invoke(txtEmployeeNumber, "")
        End If
        ' Runs in both branches, after the text has been set or cleared.
        Support.Holder043.Invoke(txtEmployeeNumber)
    End Sub

    Private Sub OnCloseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Support.FormCloser.Invoke(Me)
    End Sub

    Private Sub AddEmployee(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' The record-count limit applies only in quiet mode; otherwise adding always proceeds.
        Dim flag As Boolean = Support.AppFlags.IsQuietMode
        If flag Then
            Support.DatabaseModule.SqlText = Support.StringTable2.GetString(79833)
            flag = Support.QueryRecordCounter.Invoke(_dataBase, Support.DatabaseModule.SqlText) > Support.ResourceReader.ReadInt32(42620)
            If flag Then
                ' When the count exceeds the stored limit, a message is shown and the handler
                ' exits before any control state changes.
                Support.MessageBoxShower.Invoke(Support.StringTable2.GetString(79886), Support.StringTable2.GetString(9311), CType(Support.ResourceReader.ReadInt32(42624), MessageBoxButtons), CType(Support.ResourceReader.ReadInt32(42628), MessageBoxIcon))
                Exit Sub
            End If
        End If
        ' Set before the controls are switched so the stored auto-id state is in place for later
        ' handlers.
        _autoIdEnabled = Support.ResourceReader.ReadInt32(42632) <> 0
        SetControlsEnabled(Support.ResourceReader.ReadInt32(42636) <> 0)
        Support.Holder029.Invoke(chkAutoNumber, Support.ResourceReader.ReadInt32(42640) <> 0)
        Support.ControlVisibilitySetter.Invoke(chkAutoNumber, Support.ResourceReader.ReadInt32(42644) <> 0)
        ' Both lists are refilled from _comboBoxData on each add, each with its own three table
        ' strings.
        Support.ComboBoxLoader.Invoke(_comboBoxData, cboList1, Support.StringTable2.GetString(78546), Support.StringTable2.GetString(77570), Support.StringTable2.GetString(78569))
        Support.ComboBoxLoader.Invoke(_comboBoxData, cboList2, Support.StringTable2.GetString(78590), Support.StringTable2.GetString(77640), Support.StringTable2.GetString(78617))
        Support.Holder043.Invoke(txtEmployeeNumber)
    End Sub

    Private Sub SetControlsEnabled(ByVal enabled As Boolean)
        ' The first two buttons follow the flag directly; the rest compare the flag as 0 or 1 with
        ' stored values.
        Support.EnabledStateSetter.Invoke(btnAction1, enabled)
        Support.EnabledStateSetter.Invoke(btnAction2, enabled)
        ' For example, with enabled True the left side is 1, so btnAction3 is enabled only when
        ' the stored value is 1; with a stored 0 it works opposite to the flag.
        Support.EnabledStateSetter.Invoke(btnAction3, If(enabled, 1, 0) = Support.ResourceReader.ReadInt32(42648))
        Support.EnabledStateSetter.Invoke(btnAction4, If(enabled, 1, 0) = Support.ResourceReader.ReadInt32(42652))
        Support.EnabledStateSetter.Invoke(btnAction5, If(enabled, 1, 0) = Support.ResourceReader.ReadInt32(42656))
        Support.EnabledStateSetter.Invoke(btnAction6, If(enabled, 1, 0) = Support.ResourceReader.ReadInt32(42660))
        Support.EnabledStateSetter.Invoke(btnAction7, If(enabled, 1, 0) = Support.ResourceReader.ReadInt32(42664))
        ' Only when the flag matches this stored value are the fields cleared and the list
        ' drop-down styles set; the other branch leaves existing text in place and only sets each
        ' control's state.
        If If(enabled, 1, 0) = Support.ResourceReader.ReadInt32(42668) Then
            Support.SlotHolder075.Invoke(txtEmployeeNumber, "")
            Support.SlotHolder075.Invoke(txtField2, "")
            Support.SlotHolder075.Invoke(txtField3, "")
            Support.SlotHolder075.Invoke(txtField4, "")
            ' ctlField5 is reset through its own call rather than by setting empty text like the
            ' text boxes.
            Support.TextResetter.Invoke(ctlField5)
            Support.DropDownStyleSetter.Invoke(cboList1, Support.ResourceReader.ReadInt32(42672))
            Support.DropDownStyleSetter.Invoke(cboList2, Support.ResourceReader.ReadInt32(42676))
            Support.Holder029.Invoke(txtEmployeeNumber, Support.ResourceReader.ReadInt32(42680) <> 0)
            Support.Holder029.Invoke(txtField2, Support.ResourceReader.ReadInt32(42684) <> 0)
            Support.Holder029.Invoke(txtField3, Support.ResourceReader.ReadInt32(42688) <> 0)
            Support.Holder029.Invoke(txtField4, Support.ResourceReader.ReadInt32(42692) <> 0)
            Support.Holder029.Invoke(ctlField5, Support.ResourceReader.ReadInt32(42696) <> 0)
            Support.Holder029.Invoke(cboList1, Support.ResourceReader.ReadInt32(42700) <> 0)
            Support.Holder029.Invoke(cboList2, Support.ResourceReader.ReadInt32(42704) <> 0)
            Support.Holder029.Invoke(ctlField6, Support.ResourceReader.ReadInt32(42708) <> 0)
            Support.Holder029.Invoke(ctlField7, Support.ResourceReader.ReadInt32(42712) <> 0)
        Else
            Support.Holder029.Invoke(txtEmployeeNumber, Support.ResourceReader.ReadInt32(42716) <> 0)
            Support.Holder029.Invoke(txtField2, Support.ResourceReader.ReadInt32(42720) <> 0)
            Support.Holder029.Invoke(txtField3, Support.ResourceReader.ReadInt32(42724) <> 0)
            Support.Holder029.Invoke(txtField4, Support.ResourceReader.ReadInt32(42728) <> 0)
            Support.Holder029.Invoke(ctlField5, Support.ResourceReader.ReadInt32(42732) <> 0)
            Support.Holder029.Invoke(cboList1, Support.ResourceReader.ReadInt32(42736) <> 0)
            Support.Holder029.Invoke(cboList2, Support.ResourceReader.ReadInt32(42740) <> 0)
            Support.Holder029.Invoke(ctlField6, Support.ResourceReader.ReadInt32(42744) <> 0)
            Support.Holder029.Invoke(ctlField7, Support.ResourceReader.ReadInt32(42748) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Repeats the control reset from AddEmployee, but without the quiet-mode check and without
    ''' reloading the lists.
    ''' </summary>
    Private Sub ResetControlStates(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' _autoIdEnabled is not touched here, so it keeps whatever value AddEmployee last gave it.
        SetControlsEnabled(Support.ResourceReader.ReadInt32(42752) <> 0)
        Support.Holder029.Invoke(chkAutoNumber, Support.ResourceReader.ReadInt32(42756) <> 0)
        Support.ControlVisibilitySetter.Invoke(chkAutoNumber, Support.ResourceReader.ReadInt32(42760) <> 0)
    End Sub

End Class
