' Drives the payment area of the invoice form from control events. A change of payment method
' decides whether the check details, customer, mode and remaining-payment inputs and the report
' button are enabled. Key handlers screen input on the amount and term boxes, and leaving an
' amount box can replace its text before totals are recomputed. Every key code, threshold and
' on/off flag is read from ResourceReader at its own offset on each event, not held in fields.
' txtFirstAmount, txtSecondAmount, txtTermDays and txtRoundOff have both KeyDown and KeyPress
' handlers; KeyDown fires first, so a key passes through both.
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs three decision blocks in a fixed order on every method change. The second and third
    ''' both write _modeComboBox and _reportButton, so for methods matched in the third block its
    ''' values override the second's. For methods the third block doesn't match, the second block's
    ''' values stand.
    ''' </summary>
    Private Sub UpdateInvoiceControls(sender As Object, e As EventArgs) Handles _payMethodComboBox.SelectedIndexChanged
        ' VB Or does not short-circuit, so ReceiptHolder.Apply runs twice even when the first
        ' comparison already matched.
        Dim condition As Boolean = ReceiptHolder.Apply(_payMethodComboBox) = ResourceReader.ReadInt32(72848) Or ReceiptHolder.Apply(_payMethodComboBox) = ResourceReader.ReadInt32(72852)
        If condition Then
            Holder029.Apply(txtCheckDetails, ResourceReader.ReadInt32(72856) <> 0)
        Else
            Holder029.Apply(txtCheckDetails, ResourceReader.ReadInt32(72860) <> 0)
        End If

        ' Each comparison becomes 1 or 0 and is matched against a table value, so the table can
        ' ask for either outcome. For example, if the entry at 72868 were 0, the first half would
        ' hold when the method is not above the 72864 threshold. And also does not short-circuit,
        ' so txtRemainPayment is always read.
        condition = If(ReceiptHolder.Apply(_payMethodComboBox) > ResourceReader.ReadInt32(72864), 1, 0) = ResourceReader.ReadInt32(72868) And If(ReceiptHolder.Apply(txtRemainPayment) < ResourceReader.ReadInt32(72872), 1, 0) = ResourceReader.ReadInt32(72876)
        If condition Then
            Holder029.Apply(_cmbCustomer, ResourceReader.ReadInt32(72880) <> 0)
            Holder029.Apply(_modeComboBox, ResourceReader.ReadInt32(72884) <> 0)
            ToolStripItemEnabledSetter.Invoke(_reportButton, ResourceReader.ReadInt32(72888) <> 0)
        Else
            Holder029.Apply(_cmbCustomer, ResourceReader.ReadInt32(72892) <> 0)
            Holder029.Apply(_modeComboBox, ResourceReader.ReadInt32(72896) <> 0)
            ToolStripItemEnabledSetter.Invoke(_reportButton, ResourceReader.ReadInt32(72900) <> 0)
        End If

        ' Only the first matching pair of values takes effect, since later checks sit in the Else
        ' paths. When none of the five table values match, txtRemainPayment is left untouched.
        condition = ReceiptHolder.Apply(_payMethodComboBox) = ResourceReader.ReadInt32(72904) Or ReceiptHolder.Apply(_payMethodComboBox) = ResourceReader.ReadInt32(72908)
        If condition Then
            Holder029.Apply(txtRemainPayment, ResourceReader.ReadInt32(72912) <> 0)
            ToolStripItemEnabledSetter.Invoke(_reportButton, ResourceReader.ReadInt32(72916) <> 0)
            Holder029.Apply(_modeComboBox, ResourceReader.ReadInt32(72920) <> 0)
        Else
            condition = ReceiptHolder.Apply(_payMethodComboBox) = ResourceReader.ReadInt32(72924) Or ReceiptHolder.Apply(_payMethodComboBox) = ResourceReader.ReadInt32(72928)
            If condition Then
                Holder029.Apply(txtRemainPayment, ResourceReader.ReadInt32(72932) <> 0)
                ToolStripItemEnabledSetter.Invoke(_reportButton, ResourceReader.ReadInt32(72936) <> 0)
                Holder029.Apply(_modeComboBox, ResourceReader.ReadInt32(72940) <> 0)
            Else
                condition = ReceiptHolder.Apply(_payMethodComboBox) = ResourceReader.ReadInt32(72944)
                If condition Then
                    Holder029.Apply(txtRemainPayment, ResourceReader.ReadInt32(72948) <> 0)
                    ToolStripItemEnabledSetter.Invoke(_reportButton, ResourceReader.ReadInt32(72952) <> 0)
                    Holder029.Apply(_modeComboBox, ResourceReader.ReadInt32(72956) <> 0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A key whose character code equals the table value is marked handled and triggers
    ''' SlotHolder130.Execute with a fixed string. Any other key gets whatever
    ''' StringDateHelpers.IsWeekendDay returns for its code as its Handled flag, so a True result
    ''' discards the character.
    ''' </summary>
    Private Sub ValidateNumericKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFirstAmount.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Apply(e)) = ResourceReader.ReadInt32(72960) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(72964) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Apply(e))))
        End If
    End Sub

    Private Sub OnNoAction(sender As Object, e As EventArgs) Handles _paymentTypeComboBox.SelectedIndexChanged

    End Sub

    Private Sub OnPrimaryTextValidated(sender As Object, e As EventArgs) Handles txtFirstAmount.Validated
        ' Runs after focus leaves the box. If either check on the current text matches its table
        ' value, the text is replaced with a fixed string, so RecalculateTotals reads that string
        ' instead. Both checks run because Or does not short-circuit.
        If SlotHolder106.Execute(Holder045.Apply(txtFirstAmount), "", ResourceReader.ReadInt32(72968) <> 0) = ResourceReader.ReadInt32(72972) Or EmptyStringCheck.Execute(Holder045.Apply(txtFirstAmount)) = ResourceReader.ReadInt32(72976) Then
            SlotHolder075.Apply(txtFirstAmount, StringTable2.GetString(12928))
        End If
        ' Called whether or not the text was replaced, so leaving the box refreshes totals every
        ' time.
        RecalculateTotals()
    End Sub

    Private Sub OnSecondaryTextValidated(sender As Object, e As EventArgs) Handles txtSecondAmount.Validated
        ' Same rule as the first amount box, but with its own table offsets, so the two boxes can
        ' be set separately.
        If SlotHolder106.Execute(Holder045.Apply(txtSecondAmount), "", ResourceReader.ReadInt32(72980) <> 0) = ResourceReader.ReadInt32(72984) Or EmptyStringCheck.Execute(Holder045.Apply(txtSecondAmount)) = ResourceReader.ReadInt32(72988) Then
            SlotHolder075.Apply(txtSecondAmount, StringTable2.GetString(12928))
        End If
        RecalculateTotals()
    End Sub

    Private Sub OnShowColumnsChanged(sender As Object, e As EventArgs) Handles chkShowColumns.CheckedChanged
        ' Both columns are looked up by name on every toggle. The branch only picks which table
        ' flags set their visibility, and totals are recomputed afterwards in either case.
        If CheckedStateReader.Invoke(chkShowColumns) Then
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(_dataGridView), StringTable2.GetString(18470)), ResourceReader.ReadInt32(72992) <> 0)
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(_dataGridView), StringTable2.GetString(17147)), ResourceReader.ReadInt32(72996) <> 0)
        Else
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(_dataGridView), StringTable2.GetString(18470)), ResourceReader.ReadInt32(73000) <> 0)
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(_dataGridView), StringTable2.GetString(17147)), ResourceReader.ReadInt32(73004) <> 0)
        End If
        RecalculateTotals()
    End Sub

    Private Sub ConfigureAutoComplete(sender As Object, e As EventArgs) Handles chkSearchMode.CheckedChanged
        ' Clears the text first, so the box starts empty under whichever autocomplete mode
        ' follows.
        TextResetter.Invoke(_searchTextBox)
        If BoolConverter.Apply(chkSearchMode) Then
            AutoCompleteModeSetter.Invoke(_searchTextBox, CType(ResourceReader.ReadInt32(73008), AutoCompleteMode))
            TextBoxAutoCompleteSourceSetter.Invoke(_searchTextBox, CType(ResourceReader.ReadInt32(73012), AutoCompleteSource))
            ' Each branch builds a new collection and fills it before passing it to _searchTextBox.
            Dim items As AutoCompleteStringCollection = AutoCompleteListFactory.Execute()
            LoadAutoCompleteItems(items)
            AutoCompleteSourceSetter.Invoke(_searchTextBox, items)
        Else
            AutoCompleteModeSetter.Invoke(_searchTextBox, CType(ResourceReader.ReadInt32(73016), AutoCompleteMode))
            TextBoxAutoCompleteSourceSetter.Invoke(_searchTextBox, CType(ResourceReader.ReadInt32(73020), AutoCompleteSource))
            Dim otherItems As AutoCompleteStringCollection = AutoCompleteListFactory.Execute()
            LoadAutoCompleteItems(otherItems)
            AutoCompleteSourceSetter.Invoke(_searchTextBox, otherItems)
        End If
        ' Holder043.Apply runs only after either branch has installed its freshly loaded list.
        Holder043.Apply(_searchTextBox)
    End Sub

    ''' <summary>
    ''' On a matching key code, sets SuppressKeyPress from a table flag and calls
    ''' SlotHolder130.Execute with the same string the KeyPress filters use. A True flag also stops
    ''' the KeyPress event, so ValidateNumericKeyPress never sees that key.
    ''' </summary>
    Private Sub OnPrimaryKeyDown(sender As Object, e As KeyEventArgs) Handles txtFirstAmount.KeyDown
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(73024) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(73028) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for txtSecondAmount. These KeyDown handlers differ only in their control and
    ''' table offsets.
    ''' </summary>
    Private Sub OnSecondaryKeyDown(sender As Object, e As KeyEventArgs) Handles txtSecondAmount.KeyDown
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(73032) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(73036) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnTertiaryKeyDown(sender As Object, e As KeyEventArgs) Handles txtTermDays.KeyDown
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(73040) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(73044) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnQuaternaryKeyDown(sender As Object, e As KeyEventArgs) Handles txtRoundOff.KeyDown
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(73048) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(73052) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' txtCreditLimit, txtCreditTerm and txtFreight have no KeyPress handler here, so this KeyDown
    ''' check is their only key filter in this file.
    ''' </summary>
    Private Sub OnQuinaryKeyDown(sender As Object, e As KeyEventArgs) Handles txtCreditLimit.KeyDown
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(73056) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(73060) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnSenaryKeyDown(sender As Object, e As KeyEventArgs) Handles txtCreditTerm.KeyDown
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(73064) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(73068) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' Same filter as ValidateNumericKeyPress, but it reads its key code and flag from its own
    ''' offsets.
    ''' </summary>
    Private Sub ValidateDecimalKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSecondAmount.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Apply(e)) = ResourceReader.ReadInt32(73072) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(73076) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Apply(e))))
        End If
    End Sub

    ''' <summary>
    ''' The term-days box uses the same IsWeekendDay-based rule for keys other than the matched one.
    ''' </summary>
    Private Sub ValidateIntegerKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTermDays.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Apply(e)) = ResourceReader.ReadInt32(73080) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(73084) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Apply(e))))
        End If
    End Sub

    Private Sub ValidateSignedKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRoundOff.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Apply(e)) = ResourceReader.ReadInt32(73088) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(73092) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsWeekendDay(KeyCharCodeReader.Invoke(InstanceHolder023.Apply(e))))
        End If
    End Sub

    ''' <summary>
    ''' Freight follows the KeyDown pattern, with offsets 73096 and 73100 as its key code and
    ''' suppress flag.
    ''' </summary>
    Private Sub OnSeptenaryKeyDown(sender As Object, e As KeyEventArgs) Handles txtFreight.KeyDown
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(73096) Then
            SuppressKeyPressSetter.Invoke(e, ResourceReader.ReadInt32(73100) <> 0)
            SlotHolder130.Execute(StringTable2.GetString(11733))
        End If
    End Sub

End Class
