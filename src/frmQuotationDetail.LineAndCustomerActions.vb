' Handles three quotation actions: removing the current code-detail row when a code check passes,
' toggling the selection text box from its checkbox, and choosing a customer in a modal window
' whose result comes back through DatabaseModule.UserName.
Imports Support

Partial Public Class frmQuotationDetail
    Inherits Form

    Private Sub ValidateCode(ByVal code As String)
        ' Only a matching check result removes the row and recalculates totals, while the lookup
        ' panel call below runs either way.
        If SlotHolder106.Run(code, StringTable2.GetString(9452), ResourceReader.ReadInt32(100812) <> 0) = ResourceReader.ReadInt32(100816) Then
            GridRowRemover.Invoke(Holder41.Invoke(ctrlCodeDetail), CurrentRowReader.Invoke(ctrlCodeDetail))
            CalculateTotals()
        End If
        Holder043.Invoke(pnlCodeLookup)
    End Sub

    Private Sub RefreshControlStates(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelection.CheckedChanged
        Dim h As Integer
        ' An unchecked or disabled checkbox takes the first configured value; only a checked and
        ' enabled one takes the second.
        If Not BoolConverter.Invoke(chkSelection) OrElse Not EnabledStateReader.Invoke(chkSelection) Then
            h = ResourceReader.ReadInt32(100820)
        Else
            h = ResourceReader.ReadInt32(100824)
        End If
        ' Nonzero reloads the detail; zero clears the text before setting the enabled flag.
        If h <> 0 Then
            LoadQuotationDetail()
            EnabledFlagSetter.Invoke(txtSelection, ResourceReader.ReadInt32(100828) <> 0)
        Else
            SlotHolder075.Invoke(txtSelection, "")
            EnabledFlagSetter.Invoke(txtSelection, ResourceReader.ReadInt32(100832) <> 0)
        End If
        Holder043.Invoke(txtSelection)
    End Sub

    Private Sub SelectCustomer(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchCustomer.Click
        ' Cleared first so a leftover name is not taken as this dialog's result.
        DatabaseModule.UserName = ""
        AppFlags.IsAddRequest = ResourceReader.ReadInt32(100836) <> 0
        Dim m_frmCustomer As frmCustomer = CustomerWindowFactory.Invoke()
        ModalDialogShower.Invoke(m_frmCustomer)
        ' Or evaluates both conditions, and either one alone loads the quotation detail.
        If (EmptyStringCheck.Run(DatabaseModule.UserName) > ResourceReader.ReadInt32(100840)) Or (If(SlotHolder106.Run(SelfHolder042.Run(DatabaseModule.UserName), "", ResourceReader.ReadInt32(100844) <> 0) = ResourceReader.ReadInt32(100848), 1, 0) = ResourceReader.ReadInt32(100852)) Then
            PopulateQuotationDetail(DatabaseModule.UserName)
        End If
        DatabaseModule.UserName = ""

        Holder043.Invoke(m_frmAutoComplete)
    End Sub
End Class
