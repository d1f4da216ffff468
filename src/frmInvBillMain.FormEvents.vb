' Sets up and runs an invoice list form through load, activation, close and keyboard events. Load
' sets the window style, clears the search text and sets the shared DatabaseModule.IsUpdating
' flag. The next Activated event sees that flag, rebuilds the grid from BuildInvoiceTable using
' DatabaseModule.LongValue, and then clears both shared values. Keypad keys trigger new, edit and
' reload actions.
Imports DevComponents.DotNetBar
Imports Support
Partial Public Class frmInvBillMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents SearchGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SearchDateButton As System.Windows.Forms.Button
    Friend WithEvents DateEndPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateEndLabel As System.Windows.Forms.Label
    Friend WithEvents DateBeginPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateBeginLabel As System.Windows.Forms.Label

    Private Sub OnFormActivated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If DatabaseModule.IsUpdating Then
            ' Assigning a new DataSource replaces the grid's columns, so ConfigureGridColumns must
            ' run again after it.
            Me.InvoiceGrid.DataSource = Me.BuildInvoiceTable(False, DatabaseModule.LongValue)
            Me.ConfigureGridColumns()
            Me.Refresh()
        End If
        ' Both shared values are reset on every activation, so a pending rebuild request is used
        ' at most once, and the form is re-enabled even when no rebuild happened.
        DatabaseModule.LongValue = 0
        Me.Enabled = True
        DatabaseModule.IsUpdating = False
    End Sub

    Private Overloads Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        tlt.Hide(Me)
        Common.DrtDataBaseInfo.checkform_inslist(Me)
    End Sub

    Private Sub OnMainKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim key As Keys = e.KeyCode
        ' KeyPreview, set at load, lets these keys reach the form before the focused control
        ' handles them.
        If key = Keys.Add Then
            Me.OnNewClick(sender, e)
        ElseIf key = Keys.Subtract Then
            Me.OnEditClick(sender, e)
        ElseIf key = Keys.Divide Then
            Me.ReloadBillList(sender, e)
        ElseIf key = Keys.F12 Then
            ' F12 is swallowed, and F2 is matched but has no action.
            e.SuppressKeyPress = True
        ElseIf key = Keys.F2 Then
        ElseIf key = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ApplyFormDefaults(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.lblTitle.Font = New Font(Common.FontNormal.FontFamily, 12, FontStyle.Bold, GraphicsUnit.Point, CType(163, Byte))
        Me.ShowInTaskbar = False
        Me.KeyPreview = True
        Me.ShowIcon = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        ' This makes the next OnFormActivated call rebuild the grid.
        DatabaseModule.IsUpdating = True
        Me.txtSearch.Text = ""
        currencyObject.ChangeCurrency(Me.DrtCurrency, False)
        Me.ConfigureGridColumns()
        Me.InvoiceDatePicker.Value = DateTime.Today
    End Sub
End Class
