Partial Public Class frmUser
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Exits when dgv1 has no current row, and refuses editing when the "userid" of grdPrivilege's
    ''' current row equals Support.RecordStore.Flags.UserId.
    ''' </summary>
    Private Sub OnEditClick(sender As Object, e As System.EventArgs) Handles btnEdit.Click
        If GetCurrentRow(dgv1) Is Nothing Then Exit Sub
        If GU("userid", GetCurrentRow(grdPrivilege)) = Support.RecordStore.Flags.UserId Then
            MessageBox.Show("You cannot edit your own detail!", gMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The mode is read before LoadSelectedUser runs, so the states below follow the radio button
        ' as it stood when the event fired.
        Dim b As Boolean
        b = rbView.Checked

        ' The control states below are assigned after LoadSelectedUser returns, so they win over
        ' any it sets itself.
        LoadSelectedUser(sender, e)
        ' With b True (view mode) the detail panel, save, cancel and edit label are off and dgv1
        ' stays enabled for picking a row; with b False the reverse, and the grid is locked.
        ' Delete and New are enabled either way.
        pnDtl.Enabled = Not b
        tsBtnSave.Enabled = Not b
        tsBtnDelete.Enabled = True
        tsBtnCancel.Enabled = Not b

        tsBtnNew.Enabled = True

        ssRecord.Visible = Not b
        lblEdit.Visible = Not b
        lblSelect.Visible = b

        dgv1.Enabled = b
    End Sub

    Private Sub OnFormDeactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Deactivate

    End Sub

    Private Sub HandleKeyDown2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdPrivilege.KeyDown
        ' Key code 13 is Enter: it loads the selected user and then switches the mode to view.
        If CInt(e.KeyCode) = 13 Then
            LoadSelectedUser(sender, e)
            rbView.Checked = True
        End If
    End Sub

    Private Sub HandleCellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPrivilege.CellClick

    End Sub

    Private Sub HandleKeyPressFilterOne(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserName.KeyPress
        ' Enter (char 13) is marked handled so its default handling is suppressed, and a simulated
        ' Down key is sent in its place.
        If AscW(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{DOWN}")
        End If
    End Sub

    ''' <summary>
    ''' Same Enter-to-Down handling as the user name box, repeated for each of the four text boxes.
    ''' </summary>
    Private Sub HandleKeyPressFilterTwo(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        If AscW(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{DOWN}")
        End If
    End Sub

    Private Sub HandleKeyPressFilterThree(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCompleteName.KeyPress
        If AscW(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{DOWN}")
        End If
    End Sub

    Private Sub HandleKeyPressFilterFour(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewPassword.KeyPress
        If AscW(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{DOWN}")
        End If
    End Sub

    Private Sub OnFormActivated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub
End Class
