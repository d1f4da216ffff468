' Key filters and focus handlers for the invoice detail form's text boxes. Each KeyPress handler
' compares the typed character code with an entry read from Support.ConstantTable. On a match, it
' sets Handled from another table entry and passes string-table entry 11733 to SlotHolder130.Run.
' Otherwise, Handled comes either from a further table entry or from a character test in
' StringDateHelpers, which is sometimes gated on chkAutoCalculate. The item-code and quantity
' handlers also rewrite their box text and may call RecalculateTotals. KeyDown handlers repeat the
' matched-key branch for key codes, and two Enter handlers call ClearInputLanguages.
Partial Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Two outcomes only: the matching character sets Handled from entry 71364 and makes the
    ''' SlotHolder130 call, and any other character sets Handled from entry 71368, so the other keys
    ''' are not filtered by their content.
    ''' </summary>
    Private Sub ValidateEnterKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _discountPercentTextBox.KeyPress
        ' The character goes through InstanceHolder023 and then KeyCharCodeReader to become an
        ' Integer that can be compared with the table value.
        If Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ConstantTable.ReadInt32(71360) Then
            ' Handled is the table entry tested against zero, so any nonzero entry marks the key
            ' as handled.
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71364) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71368) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' KeyDown counterpart for the same box. The key code enum is cast with CInt before the
    ''' comparison, and there is no Else, so every other key is left untouched.
    ''' </summary>
    Private Sub SuppressKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _discountPercentTextBox.KeyDown
        If CInt(Support.KeyCodeReader.Invoke(e)) = Support.ConstantTable.ReadInt32(71372) Then
            Support.KeyHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71376) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' The numeric-only checkbox decides which table entry supplies the first Handled value. The
    ''' key-match test that follows then sets Handled again on both of its branches.
    ''' </summary>
    Private Sub FilterNumericKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _specialDiscountTextBox.KeyPress
        Dim h As Integer
        ' Because of OrElse, EnabledStateReader runs only when the box reads as checked. Entry
        ' 71384 is chosen only when the box is both checked and enabled, and entry 71380 is chosen
        ' in every other case.
        If Not Support.BoolConverter.Invoke(chkNumericOnly) OrElse Not Support.EnabledStateReader.Invoke(chkNumericOnly) Then
            h = Support.ConstantTable.ReadInt32(71380)
        Else
            h = Support.ConstantTable.ReadInt32(71384)
        End If
        ' Only the low byte of h counts. For example, an entry of 256 masks to 0, giving False,
        ' while 257 masks to 1, giving True.
        Dim c As Boolean = (h And &HFF) <> 0
        If c Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71388) <> 0)
        Else
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71392) <> 0)
        End If
        ' c is reused here, and the checkbox result it held before is discarded.
        c = Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ConstantTable.ReadInt32(71396)
        If c Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71400) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            ' Handled becomes whatever StringDateHelpers.IsWeekendDay returns for the typed
            ' character code.
            Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsWeekendDay(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e))))
        End If
    End Sub

    ''' <summary>
    ''' Same shape as SuppressKeyDown, using entries 71404 and 71408 for the special discount box.
    ''' </summary>
    Private Sub SuppressEnterKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _specialDiscountTextBox.KeyDown
        If CInt(Support.KeyCodeReader.Invoke(e)) = Support.ConstantTable.ReadInt32(71404) Then
            Support.KeyHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71408) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        End If
    End Sub

    ''' <summary>
    ''' Same shape as ValidateEnterKeyPress, using entries 71412 to 71420 for the telephone box.
    ''' </summary>
    Private Sub HandleEnterKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _telephoneTextBox.KeyPress
        If Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ConstantTable.ReadInt32(71412) Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71416) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            ' Runs only for keys other than the matched one, so the flag set above is left in place,
            ' as in the sibling handler.
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71420) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Three-way decision. A matching key takes the fixed path. Otherwise, if chkAutoCalculate's
    ''' state equals entry 71432, Handled comes from entry 71436. In the remaining case,
    ''' IsDelimitedMatch decides using the key and the value Holder045 returns for txtAmount.
    ''' </summary>
    Private Sub FilterAmountKeyPress2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        Dim c As Boolean = Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ConstantTable.ReadInt32(71424)
        If c Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71428) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            ' The Boolean becomes 1 or 0 before it is compared with the table integer. For
            ' example, a checked box gives 1, so this branch runs only if entry 71432 holds 1, and
            ' a table value other than 0 or 1 never matches.
            c = If(Support.BoolConverter.Invoke(chkAutoCalculate), 1, 0) = Support.ConstantTable.ReadInt32(71432)
            If c Then
                Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71436) <> 0)
            Else
                ' KeyPress fires before the character reaches the box, so the value passed here
                ' does not yet include the typed key.
                Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsDelimitedMatch(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)), Support.Holder045.Invoke(txtAmount)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler is attached to txtReturns, but its final check passes the value of
    ''' _quantityTextBox to IsDelimitedMatch rather than the value of the box raising the event.
    ''' </summary>
    Private Sub FilterQuantityKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtReturns.KeyPress
        Dim c As Boolean = Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ConstantTable.ReadInt32(71440)
        If c Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71444) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            c = If(Support.BoolConverter.Invoke(chkAutoCalculate), 1, 0) = Support.ConstantTable.ReadInt32(71448)
            If c Then
                Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71452) <> 0)
            Else
                Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsDelimitedMatch(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)), Support.Holder045.Invoke(_quantityTextBox)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same three-way pattern for txtPrice, using entries 71456 to 71468 and the price box's own
    ''' value.
    ''' </summary>
    Private Sub FilterPriceKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrice.KeyPress
        Dim c As Boolean = Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ConstantTable.ReadInt32(71456)
        If c Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71460) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            c = If(Support.BoolConverter.Invoke(chkAutoCalculate), 1, 0) = Support.ConstantTable.ReadInt32(71464)
            If c Then
                Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71468) <> 0)
            Else
                Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsDelimitedMatch(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)), Support.Holder045.Invoke(txtPrice)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same three-way pattern for _discountTextBox, using entries 71472 to 71484.
    ''' </summary>
    Private Sub FilterDiscountKeyPress2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _discountTextBox.KeyPress
        Dim c As Boolean = Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ConstantTable.ReadInt32(71472)
        If c Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71476) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            c = If(Support.BoolConverter.Invoke(chkAutoCalculate), 1, 0) = Support.ConstantTable.ReadInt32(71480)
            If c Then
                Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71484) <> 0)
            Else
                Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsDelimitedMatch(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)), Support.Holder045.Invoke(_discountTextBox)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same three-way pattern for _vatTextBox, using entries 71488 to 71500.
    ''' </summary>
    Private Sub FilterTaxKeyPress2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _vatTextBox.KeyPress
        Dim c As Boolean = Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ConstantTable.ReadInt32(71488)
        If c Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71492) <> 0)
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            c = If(Support.BoolConverter.Invoke(chkAutoCalculate), 1, 0) = Support.ConstantTable.ReadInt32(71496)
            If c Then
                Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71500) <> 0)
            Else
                Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsDelimitedMatch(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)), Support.Holder045.Invoke(_vatTextBox)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever focus enters the search box, with no condition attached.
    ''' </summary>
    Private Sub OnSearchEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _searchTextBox.Enter
        Support.StringDateHelpers.ClearInputLanguages()
    End Sub

    Private Sub ValidateItemCode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemCode.Leave
        ' Or, not OrElse: both tests always run, so TextLengthReader.Invoke reads the text even when
        ' the first test has already matched.
        If Support.SlotHolder106.Run(Support.Holder045.Invoke(txtItemCode), "", Support.ConstantTable.ReadInt32(71504) <> 0) = Support.ConstantTable.ReadInt32(71508) Or Support.TextLengthReader.Invoke(Support.Holder045.Invoke(txtItemCode)) = Support.ConstantTable.ReadInt32(71512) Then
            ' The box is given SelfHolder007.Run's result for entry 71516 whenever either test
            ' above holds.
            Support.SlotHolder075.Invoke(txtItemCode, Support.SelfHolder007.Run(Support.ConstantTable.ReadInt32(71516)))
        End If
    End Sub

    ''' <summary>
    ''' On the matching key, the order matters. The text is substituted if needed, then rewritten
    ''' through ByteParser and ByteToTextConverter, and then totals may be recalculated. This lets
    ''' the parse see the substituted value and lets RecalculateTotals run after the rewrite.
    ''' </summary>
    Private Sub HandleItemCodeKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtItemCode.KeyPress
        Dim c As Boolean = Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ConstantTable.ReadInt32(71520)
        If c Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71524) <> 0)
            ' This is the same two-part Or test as ValidateItemCode, so both halves are evaluated
            ' here as well.
            c = Support.SlotHolder106.Run(Support.Holder045.Invoke(txtItemCode), "", Support.ConstantTable.ReadInt32(71528) <> 0) = Support.ConstantTable.ReadInt32(71532) Or Support.TextLengthReader.Invoke(Support.Holder045.Invoke(txtItemCode)) = Support.ConstantTable.ReadInt32(71536)
            If c Then Support.SlotHolder075.Invoke(txtItemCode, Support.SelfHolder007.Run(Support.ConstantTable.ReadInt32(71540)))
            ' Overwrites the box with the ByteParser result converted back to text by
            ' ByteToTextConverter.
            Support.SlotHolder075.Invoke(txtItemCode, Support.ByteToTextConverter.Invoke(Support.ByteParser.Invoke(Support.Holder045.Invoke(txtItemCode))))
            c = If(Support.BoolConverter.Invoke(chkAutoCalculate), 1, 0) = Support.ConstantTable.ReadInt32(71544)
            ' RecalculateTotals runs only when chkAutoCalculate's 1 or 0 equals entry 71544, and
            ' only after the box text has been rewritten.
            If c Then RecalculateTotals()
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            ' For other keys, the cboUnit value from ReceiptHolder is compared against entry
            ' 71548. The result becomes 1 or 0 and is matched with entry 71552 to choose between
            ' the two character tests.
            c = If(Support.ReceiptHolder.Invoke(cboUnit) > Support.ConstantTable.ReadInt32(71548), 1, 0) = Support.ConstantTable.ReadInt32(71552)
            If c Then
                ' The IsSignedDigitCode test uses only the typed key and not the box's current
                ' value.
                Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsSignedDigitCode(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e))))
            Else
                ' The IsDelimitedMatch test uses both the key and the current item code value.
                Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsDelimitedMatch(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)), Support.Holder045.Invoke(txtItemCode)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as OnSearchEnter, but runs when focus enters the customer name box.
    ''' </summary>
    Private Sub OnCustomerNameEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _customerNameTextBox.Enter
        Support.StringDateHelpers.ClearInputLanguages()
    End Sub

    ''' <summary>
    ''' The matching-key path mirrors HandleItemCodeKeyPress, using entries 71556 to 71580 for the
    ''' quantity box.
    ''' </summary>
    Private Sub HandleQuantityKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _quantityTextBox.KeyPress
        Dim c As Boolean = Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e)) = Support.ConstantTable.ReadInt32(71556)
        If c Then
            Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(71560) <> 0)
            c = Support.SlotHolder106.Run(Support.Holder045.Invoke(_quantityTextBox), "", Support.ConstantTable.ReadInt32(71564) <> 0) = Support.ConstantTable.ReadInt32(71568) Or Support.TextLengthReader.Invoke(Support.Holder045.Invoke(_quantityTextBox)) = Support.ConstantTable.ReadInt32(71572)
            If c Then Support.SlotHolder075.Invoke(_quantityTextBox, Support.SelfHolder007.Run(Support.ConstantTable.ReadInt32(71576)))
            Support.SlotHolder075.Invoke(_quantityTextBox, Support.ByteToTextConverter.Invoke(Support.ByteParser.Invoke(Support.Holder045.Invoke(_quantityTextBox))))
            c = If(Support.BoolConverter.Invoke(chkAutoCalculate), 1, 0) = Support.ConstantTable.ReadInt32(71580)
            If c Then RecalculateTotals()
            Support.SlotHolder130.Run(Support.StringTable2.GetString(11733))
        Else
            ' Unlike the item-code handler, other keys here go straight to IsSignedDigitCode
            ' without any cboUnit test.
            Support.KeyPressHandledSetter.Invoke(e, Support.StringDateHelpers.IsSignedDigitCode(Support.KeyCharCodeReader.Invoke(Support.InstanceHolder023.Invoke(e))))
        End If
    End Sub

End Class
