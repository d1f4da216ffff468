' Handles form key presses by subtracting a table-read base from the key code, then dispatching
' the offset to entering a code, changing an item, printing, saving or closing.
Partial Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form


    Private Sub HandleKeyDown2(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Offsets not listed, including negative ones, fall through and do nothing.
        Select Case CInt(e.KeyCode) - Support.ConstantTable.ReadInt32(64212)
            Case 0
                ApplyEnteredCode(Global.Support.StringTable2.GetString(109562))
            Case 2
                ApplyItemChange(Global.Support.StringTable2.GetString(9452))
            Case 4
                OnPrintInvoiceClick(sender, e)
            Case 5
                SaveInvoiceClick(sender, e)
            Case 7
                Me.Close()
        End Select
    End Sub

End Class
