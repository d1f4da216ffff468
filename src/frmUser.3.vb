Imports System.Data.OleDb
Imports Support

Partial Public Class frmUser
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SaveUser(Optional ByVal filter As Boolean = False)
        DatabaseModule.SqlText = StringTable2.GetString(278408)
        Dim reader As OleDbDataReader
        Dim rowIndex As Long
        If filter Then
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(278626) & txtSearch.Text.Replace("'", "''") & StringTable2.GetString(278677) & txtSearch.Text.Replace("'", "''") & StringTable2.GetString(278738)
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(278777)
        End If
        Try
            DatabaseModule.Command = New OleDbCommand()
            If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(143532) Then DatabaseModule.Connection.Open()
            DatabaseModule.Command.Connection = DatabaseModule.Connection
            DatabaseModule.Command.CommandText = DatabaseModule.SqlText
            reader = DatabaseModule.Command.ExecuteReader()
            rowIndex = grdPrivilege.RowCount
            While reader.Read()
                With grdPrivilege
                    .Rows.Add(rowIndex)
                    .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143544)).Value = reader(StringTable2.GetString(278281)).ToString()
                    .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143548)).Value = reader(StringTable2.GetString(278294)).ToString()
                    .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143552)).Value = reader(StringTable2.GetString(277915)).ToString()
                    .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143556)).Value = reader(StringTable2.GetString(278345)).ToString()
                    If CBool(reader(StringTable2.GetString(278812)).ToString()) Then
                        .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143560)).Value = (ResourceReader.ReadInt32(143564) <> 0)
                    Else
                        .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143568)).Value = (ResourceReader.ReadInt32(143572) <> 0)
                    End If
                End With
                rowIndex = rowIndex + ResourceReader.ReadInt32(143576)
            End While
            lblRecordCount.Text = StringTable2.GetString(29531) & CStr(grdPrivilege.RowCount) & StringTable2.GetString(35949)
            reader.Close()
        Catch ex As Exception
            Dim result As DialogResult = MessageBox.Show(ex.Message)
        End Try
        txtSearch.SelectAll()
    End Sub

    Private Sub OnGridCellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles grdPrivilege.CellFormatting
        Dim columnName As String = grdPrivilege.Columns(e.ColumnIndex).Name
        If columnName = StringTable2.GetString(277915) Then
            If e.Value IsNot Nothing Then e.Value = New String(ChrW(ResourceReader.ReadInt32(143592)), e.Value.ToString().Length)
        End If
    End Sub

    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles grdPrivilege.SelectionChanged
        Dim userTable As DataTable
        If chkXNew.Checked Then
            txtUserName.Focus()
        Else
            If grdPrivilege.RowCount <= ResourceReader.ReadInt32(143596) Then
                Return
            End If
            SetControlsEnabled(ResourceReader.ReadInt32(143604) <> 0)
            _currentRecordIndex = CInt(grdPrivilege(ResourceReader.ReadInt32(143608), grdPrivilege.CurrentRow.Index).Value)
            DatabaseModule.SqlText = StringTable2.GetString(278823) & CStr(_currentRecordIndex) & StringTable2.GetString(278777)
            If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(143612) Then DatabaseModule.Connection.Open()
            DatabaseModule.Adapter = New OleDbDataAdapter(DatabaseModule.SqlText, DatabaseModule.Connection)
            DatabaseModule.DataSet = New System.Data.DataSet()
            DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)
            userTable = DatabaseModule.DataSet.Tables(ResourceReader.ReadInt32(143616))
            txtUserName.Text = "" & userTable.Rows(ResourceReader.ReadInt32(143620))(StringTable2.GetString(278294)).ToString()
            txtUserName.Tag = txtUserName.Text
            txtPassword.Text = "" & userTable.Rows(ResourceReader.ReadInt32(143624))(StringTable2.GetString(277915)).ToString()
            txtCompleteName.Text = "" & userTable.Rows(ResourceReader.ReadInt32(143628))(StringTable2.GetString(278345)).ToString()
            txtCompleteName.Tag = txtCompleteName.Text
            chkEnable.Checked = CBool(userTable.Rows(ResourceReader.ReadInt32(143632))(StringTable2.GetString(278812)).ToString())
            If Trim(userTable.Rows(ResourceReader.ReadInt32(143636))(StringTable2.GetString(278281)).ToString()) = StringTable2.GetString(9059) Then
                chkEnable.Enabled = ResourceReader.ReadInt32(143648) <> 0
                txtUserName.Enabled = ResourceReader.ReadInt32(143652) <> 0
            Else
                chkEnable.Enabled = ResourceReader.ReadInt32(143656) <> 0
                txtUserName.Enabled = ResourceReader.ReadInt32(143660) <> 0
            End If
            userTable = Nothing
            DatabaseModule.DataSet.Dispose()
            DatabaseModule.Adapter.Dispose()
            _isEditing = ResourceReader.ReadInt32(143664) <> 0
            txtUserName.Focus()
        End If
    End Sub
End Class
