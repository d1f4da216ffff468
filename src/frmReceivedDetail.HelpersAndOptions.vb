' Helpers and event handlers for the received-detail form turn the state of its combo boxes, check
' boxes and description grid into byte codes, a joined description string and a generated number,
' built from a numbering-setup query and the database's next auto id. The check-box, mode and
' employee handlers change what the grid shows or which detail is loaded, and the check-box and
' mode handlers then call CalculateReceivedTotals so the totals follow each change. The employee
' picker is a modal form that hands its choice back through the shared DatabaseModule.UserName.
' The key handlers on the numeric text boxes compare each key with a code read from resources and
' set the event's Handled or SuppressKeyPress flag from resource values.
Imports Support
Partial Public Class frmReceivedDetail
    Inherits Form

    ''' <summary>
    ''' The second combo box wins when both are enabled, and a resource default is returned when
    ''' neither is. CByte throws OverflowException for any value outside 0 to 255.
    ''' </summary>
    Public Function CheckPaperTemplate() As Byte
        If EnabledStateReader.Invoke(_comboBoxSecond) = True Then
            Return CByte(ReceiptHolder.Invoke(_comboBoxSecond))
        ElseIf EnabledStateReader.Invoke(_comboBoxThird) = True Then
            Return CByte(ReceiptHolder.Invoke(_comboBoxThird))
        Else
            Return CByte(ResourceReader.ReadInt32(119676))
        End If
    End Function
    Public Function SaveDescription() As String
        Dim strDes As String = ""
        ' The bounds and step are Byte values, evaluated once before the first pass, so rows added
        ' during the loop are not visited. A grid whose limit minus the offset exceeds 255 makes
        ' CByte throw.
        For i As Byte = CByte(ResourceReader.ReadInt32(119680)) To CByte(RowCountReader.GetLimit(grdDescription) - ResourceReader.ReadInt32(119684)) Step CByte(ResourceReader.ReadInt32(119704))
            ' If(...,1,0) turns the row test into 0 or 1 and compares it with a resource value.
            ' One branch therefore takes the row at a fixed offset from the grid's row count, and
            ' the other takes every other row. Only the first branch passes the extra string to
            ' InstanceHolder095.
            If If(i = GridRowCountReader.Invoke(Holder41.Invoke(grdDescription)) - ResourceReader.ReadInt32(119688), 1, 0) = ResourceReader.ReadInt32(119692) Then
                strDes = InstanceHolder095.Apply(strDes, SelfHolder134.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDescription), i)), ResourceReader.ReadInt32(119696)))), StringTable2.GetString(130359))
            Else
                strDes = DayHolder.Apply(strDes, SelfHolder134.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDescription), i)), ResourceReader.ReadInt32(119700)))))
            End If
        Next
        ' When the loop runs no passes, the result stays the empty string it started as.
        Return strDes
    End Function
    Private Function BuildReportText() As String
        ' DatabaseModule.SqlText is shared module state: this method overwrites it twice, and
        ' callers see the last query afterwards.
        DatabaseModule.SqlText = DayHolder.Apply(StringTable2.GetString(18980), SelfHolder007.Apply(RecordStore.Defaults.RecordId))
        Dim bytNumber As Byte
        Dim strPrefix, strValue, strYear As String
        Dim dt As DataTable = NumberingSetupReader.Invoke(_database, DatabaseModule.SqlText, StringTable2.GetString(53713), StringTable2.GetString(53920), StringTable2.GetString(54113), StringTable2.GetString(54395))
        strValue = SelfHolder134.Invoke(RowItemReader.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dt), ResourceReader.ReadInt32(119708)), ResourceReader.ReadInt32(119712)))
        strPrefix = ""
        Dim intYear As Integer
        ' The prefix stays empty unless the flag read from the setup row converts to True.
        If ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dt), ResourceReader.ReadInt32(119716)), ResourceReader.ReadInt32(119720))) Then strPrefix = StringTable2.GetString(3428)
        strYear = ""
        If ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dt), ResourceReader.ReadInt32(119724)), ResourceReader.ReadInt32(119728))) Then
            ' The current date is formatted, cut to a width from resources and parsed. A value
            ' below the resource threshold then gets a resource offset added, and the result is
            ' formatted back to a fixed width.
            intYear = TextToIntegerConverter.Invoke(Formatter.Apply(SlotHolder026.Apply(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ResourceReader.ReadInt32(119732)))
            If intYear < ResourceReader.ReadInt32(119736) Then intYear = intYear + ResourceReader.ReadInt32(119740)
            strYear = Formatter.Apply(SelfHolder007.Apply(intYear), ResourceReader.ReadInt32(119744))
        End If
        ' The digit count comes from the setup row through a Double, so CByte rounds it and throws
        ' for values outside 0 to 255.
        bytNumber = CByte(ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(RowItemReader.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dt), ResourceReader.ReadInt32(119748)), ResourceReader.ReadInt32(119752)))))
        DatabaseModule.SqlText = StringTable2.GetString(130364)
        ' The result is the prefix and the year part followed by the database counter, formatted to bytNumber.
        Return DayHolder.Apply(DayHolder.Apply(strPrefix, strYear), Formatter.Apply(DayHolder.Apply(StringTable2.GetString(19502), SlotHolder009.Apply(NextAutoIdReader.Invoke(_database, DatabaseModule.SqlText))), bytNumber))
    End Function
    ''' <summary>
    ''' Gives one of two resource codes, depending only on whether chkTemplate is checked.
    ''' </summary>
    Private Function GetStatusCode() As Byte
        If CheckedStateReader.Invoke(chkTemplate) Then
            Return CByte(ResourceReader.ReadInt32(119756))
        Else
            Return CByte(ResourceReader.ReadInt32(119760))
        End If
    End Function
    Private Function ResolveNextId(ByVal id As Integer) As Integer
        ' Or does not short-circuit, so both tests run. When either holds, a resource value is
        ' returned. Otherwise id is not used and the result is a fixed query's scalar, which CInt
        ' throws on if it can't convert.
        If id = DoubleConverter.Apply("") Or IsNothingChecker.Invoke(id) Then
            Return ResourceReader.ReadInt32(119764)
        Else
            Return CInt(DataQuery.Invoke(_database, StringTable2.GetString(24848)))
        End If
    End Function
    ''' <summary>
    ''' Gives one of two resource codes, chosen by what BoolConverter reads from the check box.
    ''' </summary>
    Private Function GetCheckBoxValue(ByRef chk As CheckBox) As Byte
        If BoolConverter.Invoke(chk) Then
            Return CByte(ResourceReader.ReadInt32(119768))
        Else
            Return CByte(ResourceReader.ReadInt32(119772))
        End If
    End Function

    Private Sub OnCloseButtonClick(sender As Object, e As EventArgs) Handles btnClose.Click
        FormCloser.Invoke(Me)
    End Sub

    Private Sub OnPaperCheckChanged(sender As Object, e As EventArgs) Handles chkPaper.CheckedChanged
        If BoolConverter.Invoke(chkPaper) Then
            ' The column is looked up by name, and both branches set its visibility from a
            ' resource value being nonzero. Totals are recomputed afterwards because the visible
            ' columns change.
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(grdDescription), StringTable2.GetString(8985)), ResourceReader.ReadInt32(119776) <> 0)
        Else
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(grdDescription), StringTable2.GetString(8985)), ResourceReader.ReadInt32(119780) <> 0)
        End If
        CalculateReceivedTotals()
    End Sub

    Private Sub OnTemplateChanged(sender As Object, e As EventArgs) Handles chkTemplate.CheckedChanged
        If CheckedStateReader.Invoke(chkTemplate) Then
            ' Two named columns are shown or hidden together, each from its own resource value.
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(grdDescription), StringTable2.GetString(18470)), ResourceReader.ReadInt32(119784) <> 0)
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(grdDescription), StringTable2.GetString(17147)), ResourceReader.ReadInt32(119788) <> 0)
        Else
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(grdDescription), StringTable2.GetString(18470)), ResourceReader.ReadInt32(119792) <> 0)
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(grdDescription), StringTable2.GetString(17147)), ResourceReader.ReadInt32(119796) <> 0)
        End If
        CalculateReceivedTotals()
    End Sub

    Private Sub OnDescriptionKeyDown(sender As Object, e As KeyEventArgs) Handles txtDetail.KeyDown
        ' A matching key marks the event handled and calls SlotHolder130 with a fixed string.
        ' Every other key only has SuppressKeyPress set from a resource value.
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(119800) Then
            KeyHandledSetter.Invoke(e, ResourceReader.ReadInt32(119804) <> 0)
            SlotHolder130.Apply(StringTable2.GetString(11733))
        Else
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(119808) <> 0)
        End If
    End Sub

    Private Sub OnModeIndexChanged(sender As Object, e As EventArgs) Handles cboReceiveMode.SelectedIndexChanged
        ' Modes 0 to 2 share one reset value and mode 3 uses another. Any other index leaves
        ' txtReceiveValue unchanged, but the totals are still recomputed.
        Select Case ReceiptHolder.Invoke(cboReceiveMode)
            Case 0, 1, 2
                ValueSetter.Invoke(txtReceiveValue, ResourceReader.ReadInt32(119812))
            Case 3
                ValueSetter.Invoke(txtReceiveValue, ResourceReader.ReadInt32(119816))
        End Select
        CalculateReceivedTotals()
    End Sub

    Private Sub OnAddEmployeeClick(sender As Object, e As EventArgs) Handles btnEmployee.Click
        ' UserName is cleared first, so a value left over from earlier code is never taken as a
        ' new selection. SelectMode is set before the employee form is created.
        DatabaseModule.UserName = ""
        AppFlags.SelectMode = ResourceReader.ReadInt32(119820) <> 0
        Dim frmListAllContacs As frmEmployee = EmployeeFormFactory.Apply()
        ' The modal call blocks until the employee form closes; that form is expected to leave its
        ' choice in DatabaseModule.UserName.
        ModalDialogShower.Invoke(frmListAllContacs)
        ' Or evaluates both tests, and either one passing loads the detail for the returned name.
        If EmptyStringCheck.Apply(DatabaseModule.UserName) > ResourceReader.ReadInt32(119824) Or If(SlotHolder106.Apply(SelfHolder042.Apply(DatabaseModule.UserName), "", ResourceReader.ReadInt32(119828) <> 0) = ResourceReader.ReadInt32(119832), 1, 0) = ResourceReader.ReadInt32(119836) Then
            LoadReceivedDetail2(DatabaseModule.UserName)
        End If
        ' Clearing the name again keeps this selection from reaching later code that reads the
        ' shared field.
        DatabaseModule.UserName = ""
    End Sub

    Private Sub OnKeyPressAmount(sender As Object, e As KeyPressEventArgs) Handles txtReceiveValue.KeyPress
        ' A matching key is marked handled and triggers SlotHolder130 with the same string the
        ' other key handlers use. Other keys get Handled set from a second resource value.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(119840) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(119844) <> 0)
            SlotHolder130.Apply(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(119848) <> 0)
        End If
    End Sub

    Private Sub OnKeyPressQuantity(sender As Object, e As KeyPressEventArgs) Handles txtQty.KeyPress
        ' Follows the same pattern as the amount box, but the key code and the Handled values come
        ' from their own resource entries.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(119852) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(119856) <> 0)
            SlotHolder130.Apply(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(119860) <> 0)
        End If
    End Sub

    Private Sub OnKeyPressRate(sender As Object, e As KeyPressEventArgs) Handles txtReceivedRate.KeyPress
        ' Follows the same pattern as the amount box, with the rate field's own resource entries.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(119864) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(119868) <> 0)
            SlotHolder130.Apply(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(119872) <> 0)
        End If
    End Sub

    Private Sub OnKeyPressTotal(sender As Object, e As KeyPressEventArgs) Handles txtNetTotal.KeyPress
        ' Follows the same pattern as the amount box, with the net-total field's own resource
        ' entries.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(119876) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(119880) <> 0)
            SlotHolder130.Apply(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(119884) <> 0)
        End If
    End Sub

    Private Sub OnKeyPressTax(sender As Object, e As KeyPressEventArgs) Handles txtVatRate.KeyPress
        ' Follows the same pattern as the amount box, with the VAT-rate field's own resource
        ' entries.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(119888) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(119892) <> 0)
            SlotHolder130.Apply(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(119896) <> 0)
        End If
    End Sub

End Class
