' Validates the user form when Save is clicked. It checks the login name, password and full name
' in that order, then queries the database for duplicate login and user names. SaveUserRecord is
' called only once every check passes. Each failure shows a warning, focuses the field at fault
' and stops the save.
Imports DevExpress.XtraEditors
Imports Support

Partial Public Class frmUser
    Inherits XtraForm

#Region "Variables"
#End Region

#Region "Events"
    Private Sub SaveUserClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' An empty login name is the first check, so its message takes priority over all others.
        If (txtLoginName.Text = "") Or IsNothing(txtLoginName.Text) Or (txtLoginName.Text.Length = 0) Then
            MessageBox.Show(My.Resources.LoginUninitialized, My.Resources.LoginUninitialize, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtLoginName.Focus()
        ElseIf txtLoginName.Text.Length < 3 Then
            ' Names shorter than three characters are rejected; for example "ab" (length 2) fails
            ' here.
            MessageBox.Show(My.Resources.GeneralLastnameNotValid, My.Resources.LoginUninitialize, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtLoginName.Focus()
        ElseIf (txtPassword.Text = "") Or IsNothing(txtPassword.Text) Or (txtPassword.Text.Length = 0) Then
            MessageBox.Show(My.Resources.LoginPasswordNotValid, My.Resources.LoginUninitialize, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtPassword.Focus()
        ElseIf (txtCompleteName.Text = "") Or IsNothing(txtCompleteName.Text) Or (txtCompleteName.Text.Length = 0) Then
            MessageBox.Show("Please enter the user name.", My.Resources.LoginUninitialize, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtCompleteName.Focus()
        Else
            ' The duplicate lookup is skipped when the login name equals the field's Tag value,
            ' ignoring case.
            If LCase(txtLoginName.Text) <> LCase(txtLoginName.Tag) Then
                ' Single quotes are doubled to keep the name inside the SQL literal. The text is
                ' trimmed, so " bob " is looked up as "bob".
                DatabaseModule.SqlText = "SELECT COUNT(*) FROM tblUser WHERE LoginName = '" & Replace(Trim(txtLoginName.Text), "'", "''") & "'"
                If _dataBase.GetRecordCount(DatabaseModule.SqlText) > 0 Then
                    MessageBox.Show("The login name " & Trim(txtLoginName.Text) & " already exists.", "User", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtLoginName.Focus()
                    Exit Sub
                End If
            End If
            ' The full name gets the same Tag comparison, but it is not trimmed before the lookup.
            If LCase(txtCompleteName.Text) <> LCase(txtCompleteName.Tag) Then
                DatabaseModule.SqlText = "SELECT * FROM tblUser WHERE UserName = '" & Replace(txtCompleteName.Text, "'", "''") & "'"
                If _dataBase.RecordExists(DatabaseModule.SqlText) Then
                    MessageBox.Show("This user name already exists.", "User", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtCompleteName.Focus()
                    Exit Sub
                End If
            End If
            ' Reached only after every field check and duplicate lookup has passed.
            SaveUserRecord()
        End If
    End Sub
#End Region

End Class
