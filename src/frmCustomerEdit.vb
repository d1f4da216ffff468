' Handles the customer form's keyboard shortcuts, its start-up layout and its close-time cleanup.
' Function keys call the form's save, edit, delete, load and selection routines, loading sets up
' the window and fills the grid, and closing stores the window settings before clearing memory.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Drawing

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FormKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Apart from F3, each key acts only when its guarding button is enabled (F4 also needs the
        ' button visible), so disabling a button also turns off its shortcut.
        Select Case e.KeyCode
            Case Keys.F8
                If cmdNew.Enabled Then SaveCustomer2(sender, e)
            Case Keys.F9
                If cmdDelete.Enabled Then StartEditing(sender, e)
            Case Keys.F10
                If cmdSave.Enabled Then DeleteCustomer(sender, e)
            Case Keys.F3
                ' Suppressing the key press stops F3 from also reaching the focused control.
                e.SuppressKeyPress = True
                HandleLoad(sender, e)
            Case Keys.F11
                If cmdApply.Enabled Then SaveCustomer2(sender, e)
            Case Keys.F4
                If cmdLastSearch.Visible And cmdLastSearch.Enabled Then ApplyCurrentRowSelection(sender, e)
            Case Keys.Escape
                If cmdClose.Enabled Then Me.Close()
        End Select
    End Sub

    Private Sub FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ItemTextFont.Dispose()
        If VersionBooks Then
            cmdLastSearch.Enabled = False
            cmdSearch.Enabled = False
            cmdPrint.Enabled = False
            Me.MaximizeBox = False
            Me.MinimizeBox = False
        Else
            ' Without VersionBooks the form is borderless and fills its container, and its control
            ' box is hidden.
            Me.FormBorderStyle = FormBorderStyle.None
            Me.Dock = DockStyle.Fill
            cmdSearch.Enabled = True
            cmdPrint.Enabled = True
            cmdLastSearch.Enabled = True 'ปุ่มค้นหาล่าสุด
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.ControlBox = False
        End If
        txtCustomerID.Text = ""
        ' The form opens with an empty customer ID and its editing controls disabled, while the
        ' grid is filled.
        SetControlsEnabled(False)
        dgvData.DataSource = LoadCustomers()
    End Sub


    Private Sub FormClosedHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Window settings are saved before ClearMemory runs on the form.
        Support.WindowLifecycle.SaveWindowSettings(Me)
        ClearMemory(Me)
    End Sub

End Class
