' A bill-detail window whose display and print options sit in the check boxes, text boxes, labels,
' combo box and buttons declared below. When the form closes, it passes itself to a disposer and
' then to a refresher, in that order. A key press is turned into an offset, and the offset picks
' an action: entry text, save, reprocess or close.
Partial Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents ShowLogoCheck As System.Windows.Forms.CheckBox
    Friend WithEvents DateInvBillDueCheck As System.Windows.Forms.CheckBox
    Friend WithEvents PrintBarcodeCheck As System.Windows.Forms.CheckBox
    Friend WithEvents DateInvBillCheck As System.Windows.Forms.CheckBox
    Friend WithEvents CalDateBox As System.Windows.Forms.TextBox
    Friend WithEvents ConditionBox As System.Windows.Forms.TextBox
    Friend WithEvents HeaderLabel30 As System.Windows.Forms.Label
    Friend WithEvents EmployeeNameBox As System.Windows.Forms.TextBox
    Friend WithEvents EmployeeButton As System.Windows.Forms.Button
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderInvoiceCopyBox As System.Windows.Forms.TextBox
    Friend WithEvents HeaderInvoiceBox As System.Windows.Forms.TextBox
    Friend WithEvents PrintFormatCombo As System.Windows.Forms.ComboBox
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents PrintReceiverCheck As System.Windows.Forms.CheckBox
    Friend WithEvents PrintCollectorCheck As System.Windows.Forms.CheckBox
    Friend WithEvents MoveDownButton As System.Windows.Forms.Button
    Friend WithEvents MoveUpButton As System.Windows.Forms.Button

    Private Sub HandleFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Global.Support.ObjectDisposer.Invoke(Me)
        Global.Support.FormRefresher.Invoke(Me)
    End Sub

    Private Sub HandleKeyDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The key code minus a base read from the resource reader gives the offset. For example, a
        ' key code of base + 3 gives 3 and runs reprocess. Offsets 1, 4 and all others fall
        ' through and do nothing.
        Select Case CInt(Global.Support.KeyCodeReader.Invoke(e)) - Global.Support.ResourceReader.ReadInt32(47544)
            Case 0
                Me.ApplyEntryText(Global.Support.StringTable2.GetString(9452))
            Case 2
                ' The key event's sender and arguments are handed on, so this handler must accept
                ' a KeyEventArgs as its EventArgs.
                Me.OnSaveBill_Click(sender, e)
            Case 3
                Me.OnReprocessBill_Click(sender, e)
            Case 5
                Global.Support.FormCloser.Attach(Me)
        End Select
    End Sub

End Class
