' Sets up and refreshes the goods-received form from its form-level events. On load it fills the
' unit combo and grids, runs the date-range search, loads received and inventory data, then sets
' edit mode and the default user. Each activation reruns that same search-and-load sequence only
' when isActive is False or a change flag is set, and then clears those flags. Bare function keys
' call the form's existing button and lookup handlers.
Partial Public Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ItemReportEmployee As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchProductCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SearchGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SearchDateButton As System.Windows.Forms.Button
    Friend WithEvents DateEndPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents DateBeginPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents SaleCustomerItem As DevComponents.DotNetBar.ButtonItem

    Private Sub ReloadOnActivated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The flags are cleared right after this block, so a later activation with no new change
        ' skips the reload.
        If (isActive = False Or isChangeName Or isChangeCodeCust) Then 'hỗ trợ chức năng chuyển nhóm ncc
            ' The product filter is True only when the box is ticked and the trimmed text is
            ' non-blank. For example, ticked with "  " gives False.
            SearchByCode(DateBeginPicker.Value, DateEndPicker.Value, SearchProductCheckBox.Checked And (Trim(txtProduct.Text) <> ""))
            LoadReceivedFirst()
            LoadInventoryData()
        End If
        isActive = True
        IsLoadFrmAgain = False
        isChangeCodeCust = False
        isChangeName = False
    End Sub

    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Global.Support.ObjectDisposer.Invoke(Me)
        CloseOtherForm(Me)
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim KeyPress As Keys = e.KeyData
        ' KeyData includes modifier keys, so Ctrl+F1 does not match Keys.F1 and is ignored.
        Select Case KeyPress
            Case Keys.F1
                txtProduct.Focus()
            Case Keys.F2
                FindBarcodeProduct(txtProduct, e)
            Case Keys.F3
                LoadFromSale(txtProduct, e)
            Case Keys.F4
                cmdAddProcess_Click(Nothing, e)
            Case Keys.F5
                ' Handlers called here get Nothing for sender and arguments, so they must not rely
                ' on either.
                LoadReceivedGrid(Nothing, Nothing)
            Case Keys.F11
                btnSave_Click(Nothing, Nothing)
            Case Keys.F9
                cmdCloseForm_Click(Nothing, Nothing)
        End Select
    End Sub

    Private Sub ApplyFormSettings(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor 'Change mouse cursor
        cDonVi.Items.Clear()
        ' After clearing, the unit combo holds only this one trimmed value.
        cDonVi.Items.Add(SP_DON_VI_SUB_STRING.Trim)
        Init_ComboBox()
        Init_Data_Grid_Detail_Sale()
        Init_Data_Grid_Sale()
        LoadDataGirdReceive()
        SearchByCode(DateBeginPicker.Value, DateEndPicker.Value, SearchProductCheckBox.Checked And (Trim(txtProduct.Text) <> "")) 'mặc định tìm kiếm theo ngày
        LoadReceivedFirst()
        LoadInventoryData()
        SetEditData(ButtonEdit)
        cboUser.Text = LOGIN_USER_NAME
        cNhomNCC.Text = ""
        Me.Cursor = Cursors.Arrow 'Change mouse cursor
    End Sub
End Class
