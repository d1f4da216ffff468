' Event handlers for the cash-detail entry form. The bank-transaction option and the detail check
' box show or hide grid columns in dgItem and then rerun CalculateCashDetail, so totals follow the
' current layout. Each text box's KeyPress handler compares the key code with a stored number and
' sets Handled. Leave handlers and the Recalculate and Apply buttons turn blank or zero input into
' defaults before any recalculation. All handlers share the form's controls, and FindCashDetailId
' also uses the _dataBase field.
Imports Support

Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Despite its name, this reads only the optBankTransaction option and makes no query: checked
    ''' gives 1, unchecked gives 0.
    ''' </summary>
    Private Function GetFlagFromDataBase() As Byte

        If optBankTransaction.Checked = True Then
            Return 1
        Else
            Return 0
        End If

    End Function
    Private Function FindCashDetailId(ByVal ak As Integer) As Integer
        ' VB's Or does not short-circuit, so IsNothingChecker is called even when ak already matches.
        ' When either test holds, a stored number is returned and no query is made.
        If ak = DoubleConverter.InvokeShared("") Or IsNothingChecker.Invoke(ak) Then
            Return ResourceReader.ReadInt32(12932)
        Else
            ' ak is not sent to the query. It only decides whether the stored number or the query
            ' result is returned.
            Return CInt(DataQuery.Invoke(_dataBase, StringTable2.GetString(24848)))
        End If
    End Function
    ''' <summary>
    ''' Both results are stored numbers narrowed with CByte, which throws OverflowException if a
    ''' stored value is outside 0 to 255.
    ''' </summary>
    Private Function GetCheckBoxFlag(ByRef ctm As CheckBox) As Byte
        If BoolConverter.Invoke(ctm) Then
            Return CByte(ResourceReader.ReadInt32(12936))
        Else
            Return CByte(ResourceReader.ReadInt32(12940))
        End If
    End Function

    ''' <summary>
    ''' This sub has no Handles clause, so it runs only when attached at run time with AddHandler.
    ''' </summary>
    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        FormCloser.Invoke(Me)
    End Sub

    ''' <summary>
    ''' Both branches set the same two columns, but each branch reads its own stored flags, so the
    ''' columns can differ between bank and non-bank mode. Recalculation comes last so it sees the
    ''' new column state.
    ''' </summary>
    Private Sub HandleCheckedChanged(sender As Object, e As EventArgs) Handles optBankTransaction.CheckedChanged
        If CheckedStateReader.Invoke(optBankTransaction) Then
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(dgItem), StringTable2.GetString(18470)), ResourceReader.ReadInt32(12944) <> 0)
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(dgItem), StringTable2.GetString(17147)), ResourceReader.ReadInt32(12948) <> 0)
        Else
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(dgItem), StringTable2.GetString(18470)), ResourceReader.ReadInt32(12952) <> 0)
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(dgItem), StringTable2.GetString(17147)), ResourceReader.ReadInt32(12956) <> 0)
        End If
        CalculateCashDetail()
    End Sub

    ''' <summary>
    ''' When the key code equals the stored number, Handled is set from a stored flag and
    ''' SlotHolder130 gets a table string. Any other key sets Handled from a different stored flag.
    ''' </summary>
    Private Sub HandleAmountKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmount.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(12960) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(12964) <> 0)
            SlotHolder130.InvokeShared(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(12968) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Quantity keys follow the same two-branch pattern, but with their own stored numbers.
    ''' </summary>
    Private Sub HandleQuantityKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantity.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(12972) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(12976) <> 0)
            SlotHolder130.InvokeShared(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(12980) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Rate keys use the same pattern, with separate stored numbers.
    ''' </summary>
    Private Sub HandleRateKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRate.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(12984) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(12988) <> 0)
            SlotHolder130.InvokeShared(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(12992) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Discount keys use the same pattern, with separate stored numbers.
    ''' </summary>
    Private Sub HandleDiscountKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDiscount.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(12996) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(13000) <> 0)
            SlotHolder130.InvokeShared(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(13004) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' VAT-percent keys use the same pattern, with separate stored numbers.
    ''' </summary>
    Private Sub HandleTaxKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVatPercent.KeyPress
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(13008) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(13012) <> 0)
            SlotHolder130.InvokeShared(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(13016) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' This has no Handles clause, so it runs only if attached with AddHandler.
    ''' </summary>
    Private Sub HandleRefreshClick2(sender As Object, e As EventArgs)
        StringDateHelpers.ClearInputLanguages()
    End Sub

    Private Sub ReplaceEmptyRateWithZero(sender As Object, e As EventArgs) Handles txtRateNew.Leave
        ' OrElse keeps CDbl from running on empty text. For example, "" or "0.00" becomes "0", and
        ' non-numeric text such as "abc" makes CDbl throw InvalidCastException.
        If (txtRateNew.Text = "") OrElse CDbl(txtRateNew.Text) = 0.0 Then txtRateNew.Text = CStr(0)
    End Sub

    ''' <summary>
    ''' On the matching key, the text may first be replaced with the SelfHolder007 value. It is then
    ''' always sent through ByteParser and ByteToTextConverter, so that step acts on whatever the
    ''' previous line left.
    ''' </summary>
    Private Sub HandleValueKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRateNew.KeyPress
        Dim condition As Boolean = KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(13036)
        If condition Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(13040) <> 0)
            ' Or does not short-circuit, so the text length is read even when the SlotHolder106
            ' comparison already matched.
            condition = SlotHolder106.InvokeShared(Holder045.Invoke(txtRateNew), "", ResourceReader.ReadInt32(13044) <> 0) = ResourceReader.ReadInt32(13048) Or TextLengthReader.Invoke(Holder045.Invoke(txtRateNew)) = ResourceReader.ReadInt32(13052)
            If condition Then SlotHolder075.Invoke(txtRateNew, SelfHolder007.InvokeShared(ResourceReader.ReadInt32(13056)))
            SlotHolder075.Invoke(txtRateNew, ByteToTextConverter.Invoke(ByteParser.Invoke(Holder045.Invoke(txtRateNew))))
            SlotHolder130.InvokeShared(StringTable2.GetString(11733))
        Else
            ' If(..., 1, 0) turns the comparison of the txtDecimals value into 0 or 1 before it is
            ' matched against a stored number. The result chooses between the plain signed-digit
            ' check and the check that also reads the current text.
            condition = If(ReceiptHolder.Invoke(txtDecimals) > ResourceReader.ReadInt32(13060), 1, 0) = ResourceReader.ReadInt32(13064)
            If condition Then
                KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsSignedDigitCode(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e))))
            Else
                KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsDelimitedMatch(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)), Holder045.Invoke(txtRateNew)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' This has no Handles clause, so it runs only if attached with AddHandler.
    ''' </summary>
    Private Sub HandleResetClick(sender As Object, e As EventArgs)
        StringDateHelpers.ClearInputLanguages()
    End Sub

    Private Sub HandleDescriptionKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescription.KeyPress
        ' On the matching key, txtQuantity is normalized before CalculateCashDetail runs, so the
        ' calculation reads the normalized text.
        If KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e)) = ResourceReader.ReadInt32(13068) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(13072) <> 0)
            SlotHolder075.Invoke(txtQuantity, ByteToTextConverter.Invoke(ByteParser.Invoke(Holder045.Invoke(txtQuantity))))
            CalculateCashDetail()
            SlotHolder130.InvokeShared(StringTable2.GetString(11733))
        Else
            KeyPressHandledSetter.Invoke(e, StringDateHelpers.IsSignedDigitCode(KeyCharCodeReader.Invoke(InstanceHolder023.Invoke(e))))
        End If
    End Sub

    Private Sub ReplaceEmptyQuantityWithOne(sender As Object, e As EventArgs) Handles txtQuantity.Leave
        ' Blank or zero quantity becomes "1". For example, "0" gives "1". OrElse keeps CDbl from
        ' running on "".
        If (txtQuantity.Text = "") OrElse CDbl(txtQuantity.Text) = 0.0 Then txtQuantity.Text = CStr(1)
    End Sub

    Private Sub HandleRecalculateClick(sender As Object, e As EventArgs) Handles RecalculateButton.Click
        ' Both tests always run because Or does not short-circuit. If either holds, txtQuantity
        ' gets a table string before the recalculation.
        If SlotHolder106.InvokeShared(Holder045.Invoke(txtQuantity), "", ResourceReader.ReadInt32(13092) <> 0) = ResourceReader.ReadInt32(13096) Or EmptyStringCheck.InvokeShared(Holder045.Invoke(txtQuantity)) = ResourceReader.ReadInt32(13100) Then SlotHolder075.Invoke(txtQuantity, StringTable2.GetString(12928))
        CalculateCashDetail()
    End Sub

    Private Sub HandleApplyClick(sender As Object, e As EventArgs) Handles ApplyButton.Click
        ' This is the same guard applied to txtRateNew. The rate text is set before
        ' CalculateCashDetail reads it.
        If SlotHolder106.InvokeShared(Holder045.Invoke(txtRateNew), "", ResourceReader.ReadInt32(13104) <> 0) = ResourceReader.ReadInt32(13108) Or EmptyStringCheck.InvokeShared(Holder045.Invoke(txtRateNew)) = ResourceReader.ReadInt32(13112) Then SlotHolder075.Invoke(txtRateNew, StringTable2.GetString(12928))
        CalculateCashDetail()
    End Sub

    ''' <summary>
    ''' Only one column depends on chkDetail. Each state reads its own stored visibility flag.
    ''' </summary>
    Private Sub HandleDetailCheckedChanged(sender As Object, e As EventArgs) Handles chkDetail.CheckedChanged
        If BoolConverter.Invoke(chkDetail) Then
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(dgItem), StringTable2.GetString(8985)), ResourceReader.ReadInt32(13116) <> 0)
        Else
            ColumnVisibilitySetter.Invoke(ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(dgItem), StringTable2.GetString(8985)), ResourceReader.ReadInt32(13120) <> 0)
        End If
        CalculateCashDetail()
    End Sub

    ''' <summary>
    ''' This has an empty body and no Handles clause, so it does nothing unless attached.
    ''' </summary>
    Private Sub HandleGridCellClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Shown fires after Load, so the auto-complete setup runs once the controls exist.
    ''' txtDescription is passed to Holder043 after that.
    ''' </summary>
    Private Sub HandleFormShown(sender As Object, e As EventArgs) Handles Me.Shown
        ConfigureAutoComplete()
        Holder043.Invoke(txtDescription)
    End Sub

    Private Sub HandleFormClosed(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' This has no Handles clause. When attached, it passes the current item of the active report
    ''' document to ModalDialogShower.
    ''' </summary>
    Private Sub HandleDialogClosed(sender As Object, e As EventArgs)
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.Current)
    End Sub


End Class
