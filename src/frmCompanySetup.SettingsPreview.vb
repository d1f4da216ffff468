' Keeps two preview labels in step with the settings controls beside them and moves focus forward
' when Enter is pressed. Each change handler rebuilds its label from the current state of every
' control in its group: the text box, then helper-formatted checkbox and combo text. Because the
' whole string is recomputed each time, the label ends up the same whichever control fired. The
' key handlers advance focus through tab stops and can filter typed characters.
Imports Support

Partial Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    Private Sub HandleKeyDownSubmit(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key also marks it handled and stops the KeyPress event, so Enter
            ' adds no newline or beep in the focused box.
            e.SuppressKeyPress = True
            ' The arguments are forward, tab-stop controls only, nested children included, and
            ' wrap to the first control after the last.
            Me.SelectNextControl(Me.ActiveControl, 1, True, True, True)
        End If
    End Sub

    Private Sub HandleKeyDownAdvance(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Me.SelectNextControl(Me.ActiveControl, 1, True, True, True)
        End If
    End Sub

    Private Sub RefreshPreviewText(sender As Object, e As EventArgs) Handles txtCollectionSettings.TextChanged
        ' The collection group's four handlers repeat this expression. A control added to or
        ' reordered in the preview must change every copy, or the label will differ depending on
        ' which control changed last.
        lblCheckBoxSettings.Text = txtCollectionSettings.Text & GetCheckBoxFlagText(chkCollectionUseMoveOnDate) & GetCheckBoxAmountText(chkCollectionUseSKUSaleReportPrint) & GetCheckBoxLabelText(chkCollectionUsePOSScreenType1) & GetComboItemText(cboCollectionDefaultMemoHead)
    End Sub

    Private Sub RefreshPreviewTextAlt(sender As Object, e As EventArgs) Handles chkCollectionUseMoveOnDate.CheckedChanged
        lblCheckBoxSettings.Text = txtCollectionSettings.Text & GetCheckBoxFlagText(chkCollectionUseMoveOnDate) & GetCheckBoxAmountText(chkCollectionUseSKUSaleReportPrint) & GetCheckBoxLabelText(chkCollectionUsePOSScreenType1) & GetComboItemText(cboCollectionDefaultMemoHead)
    End Sub

    Private Sub HandleKeyPressFilter(sender As Object, e As KeyPressEventArgs)
        ' Character code 13 is the carriage return that Enter produces in KeyPress.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, 1, True, True, True)
        Else
            ' Any other character is dropped when StringDateHelpers.IsWeekendDay returns True for
            ' its code, and passed through when it returns False.
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub RefreshPreviewTextSecond(sender As Object, e As EventArgs) Handles chkCollectionUseSKUSaleReportPrint.CheckedChanged
        lblCheckBoxSettings.Text = txtCollectionSettings.Text & GetCheckBoxFlagText(chkCollectionUseMoveOnDate) & GetCheckBoxAmountText(chkCollectionUseSKUSaleReportPrint) & GetCheckBoxLabelText(chkCollectionUsePOSScreenType1) & GetComboItemText(cboCollectionDefaultMemoHead)
    End Sub

    Private Sub RefreshPreviewTextThird(sender As Object, e As EventArgs) Handles chkCollectionUsePOSScreenType1.CheckedChanged
        lblCheckBoxSettings.Text = txtCollectionSettings.Text & GetCheckBoxFlagText(chkCollectionUseMoveOnDate) & GetCheckBoxAmountText(chkCollectionUseSKUSaleReportPrint) & GetCheckBoxLabelText(chkCollectionUsePOSScreenType1) & GetComboItemText(cboCollectionDefaultMemoHead)
    End Sub

    Private Sub RefreshPreviewTextFourth(sender As Object, e As EventArgs) Handles cboCollectionDefaultMemoHead.SelectedIndexChanged
        lblCheckBoxSettings.Text = txtCollectionSettings.Text & GetCheckBoxFlagText(chkCollectionUseMoveOnDate) & GetCheckBoxAmountText(chkCollectionUseSKUSaleReportPrint) & GetCheckBoxLabelText(chkCollectionUsePOSScreenType1) & GetComboItemText(cboCollectionDefaultMemoHead)
    End Sub

    Private Sub ShowOptionsSummary(sender As Object, e As EventArgs) Handles txtDefaultMessage.TextChanged
        ' Like the collection preview, this message preview is rebuilt in full by each of its four
        ' handlers, so all copies must change together.
        lblDefaultMessage.Text = txtDefaultMessage.Text & GetCheckBoxFlagText(chkShowMessageAtInvoice) & GetCheckBoxAmountText(chkPrintMessageBeforeInvoice) & GetComboItemText(cboDefaultMessageList)
    End Sub

    Private Sub ShowOptionsSummaryAlt(sender As Object, e As EventArgs) Handles chkShowMessageAtInvoice.CheckedChanged
        lblDefaultMessage.Text = txtDefaultMessage.Text & GetCheckBoxFlagText(chkShowMessageAtInvoice) & GetCheckBoxAmountText(chkPrintMessageBeforeInvoice) & GetComboItemText(cboDefaultMessageList)
    End Sub

    Private Sub HandleKeyPressDigitFilter(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, 1, True, True, True)
        Else
            ' The filtering matches HandleKeyPressFilter: Enter moves focus, and other characters
            ' depend on the same helper's result.
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub ShowOptionsSummarySecond(sender As Object, e As EventArgs) Handles chkPrintMessageBeforeInvoice.CheckedChanged
        lblDefaultMessage.Text = txtDefaultMessage.Text & GetCheckBoxFlagText(chkShowMessageAtInvoice) & GetCheckBoxAmountText(chkPrintMessageBeforeInvoice) & GetComboItemText(cboDefaultMessageList)
    End Sub

    Private Sub ShowOptionsSummaryThird(sender As Object, e As EventArgs) Handles cboDefaultMessageList.SelectedIndexChanged
        ' A combo selection change refreshes the preview the same way a text or checkbox change
        ' does.
        lblDefaultMessage.Text = txtDefaultMessage.Text & GetCheckBoxFlagText(chkShowMessageAtInvoice) & GetCheckBoxAmountText(chkPrintMessageBeforeInvoice) & GetComboItemText(cboDefaultMessageList)
    End Sub
End Class
