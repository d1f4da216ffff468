' Handles keyboard, show, close and double-click events for a customer search form, using its
' grid, toolbar items and module-level state such as DatabaseModule.UserName and BoOrJobFound.
Imports Support
Partial Public Class frmSearchCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents SearchBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents RecordCountLabel As System.Windows.Forms.Label
    Friend WithEvents AccountReportItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BoOrJoItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelX

    Private Sub dgvData_KeyDown(sender As Object, e As KeyEventArgs)
        Dim key As Keys = e.KeyCode
        Select Case key
            Case Keys.Enter
                ' Enter is consumed even when selection is unavailable, so it never reaches the
                ' grid's own handling.
                e.Handled = True
                ' HandleGroupChange runs only while ItemSelect is both visible and enabled.
                If ItemSelect.Visible And ItemSelect.Enabled Then
                    HandleGroupChange(sender, e)
                End If
            Case Keys.Escape
                If ItemClose.Enabled Then Me.Close()
        End Select
    End Sub

    Private Sub frmSearchCustomer_Shown(sender As Object, e As EventArgs)

        DescriptionLabel.Font = New Font("Segoe UI Light", 16, FontStyle.Bold)
        ' In both branches each toolbar item is shown only if it is enabled; the non-tablet branch
        ' also makes the form borderless and fills its parent.
        If GL_TABLET_MODE = True Then
            ItemSelect.Visible = ItemSelect.Enabled
            ItemPrint.Visible = ItemPrint.Enabled
            BoOrJoItem.Visible = BoOrJoItem.Enabled
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.Dock = Windows.Forms.DockStyle.Fill
            ItemSelect.Visible = ItemSelect.Enabled
            BoOrJoItem.Visible = BoOrJoItem.Enabled
            ItemPrint.Visible = ItemPrint.Enabled
            MetroToolbar.Visible = MetroToolbar.Visible
        End If
        ' The record count starts blank, and the status label shows Caption converted to a string.
        RecordCountLabel.Text = ""
        StatusLabel.Text = CType(Caption, String)

    End Sub

    Private Sub frmSearchCustomer_FormClosed(sender As Object, e As FormClosedEventArgs)
        ' Closing resets the found flag and clears UserName.
        BoOrJobFound = False
        DatabaseModule.UserName = ""
    End Sub

    Private Sub Dgv_DoubleClick(sender As Object, e As EventArgs) Handles DataGrid.DoubleClick
        ' With no rows, GetSelectedRows()(0) would have no element to index, so the handler exits
        ' early.
        If DataView.RowCount = 0 Then
            Exit Sub
        End If
        ' Takes the gc05 cell of the first selected row.
        DatabaseModule.UserName = CStr(DataView.GetRowCellValue(DataView.GetSelectedRows()(0), gc05))
        Call Me.Close()
    End Sub

End Class
