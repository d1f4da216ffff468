' Gives the detail-management form its keyboard shortcuts and its close cleanup. A key press on
' the form is routed to the clear, add, save, edit-toggle or delete handler, and Escape closes the
' form. Closing the form removes it from ActiveFormList and then frees memory.
Imports Support

Partial Public Class frmManageDetail
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents RecordCountLabel As System.Windows.Forms.Label
    Friend WithEvents DataLabel2 As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents Toolbar2 As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents SaveItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AbortItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AddItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DescriptionLabel2 As System.Windows.Forms.Label

    Private Sub SearchTextChanged(sender As Object, e As EventArgs) Handles SearchTextBox.TextChanged
        Dim str As String = SearchTextBox.Text
    End Sub

    Private Overloads Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The form is taken out of ActiveFormList before CollectGarbageAndFreeMemory runs, so the
        ' list no longer holds a reference to this closed form during collection.
        ActiveFormList.Remove(Me)
        CollectGarbageAndFreeMemory()
    End Sub

    ''' <summary>
    ''' Keys other than these six do nothing. Each handler is given the form's sender and the
    ''' KeyEventArgs in place of its usual click arguments.
    ''' </summary>
    Private Sub OnManageKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                HandleClearClick(sender, e)
            Case Keys.F3
                HandleAddClick(sender, e)
            Case Keys.F4
                SaveDetail(sender, e)
            Case Keys.F9
                HandleEditToggle(sender, e)
            Case Keys.F8
                HandleDeleteClick(sender, e)
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

End Class
