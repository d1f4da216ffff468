Imports System.Data.OleDb
Imports Support

Partial Public Class frmUser
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the query from a base string plus either a clause holding the search text twice or a
    ''' fixed suffix, reads each row into the grid, and writes the count into lblXCount. The query
    ''' text, command and connection all live in the shared DatabaseModule.
    ''' </summary>
    Private Sub LoadUserList(Optional ByVal filter As Boolean = False)
        DatabaseModule.SqlText = StringTable2.GetString(278408)
        Dim reader As OleDbDataReader = Nothing
        Dim rowIndex As Long
        If filter Then
            ' The search text is quote-doubled at both places, so an apostrophe in the filter does
            ' not end the literal.
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(278626) & txtXSearch.Text.Replace("'", "''") & StringTable2.GetString(278677) & txtXSearch.Text.Replace("'", "''") & StringTable2.GetString(278738)
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(278777)
        End If
        Try
            DatabaseModule.Command = New OleDbCommand()
            ' The connection is opened only when its state, as an integer, equals the stored
            ' value; in any other state it is used as found.
            If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(143532) Then DatabaseModule.Connection.Open()
            DatabaseModule.Command.Connection = DatabaseModule.Connection
            DatabaseModule.Command.CommandText = DatabaseModule.SqlText
            reader = DatabaseModule.Command.ExecuteReader()
            ' Starting at RowCount appends after any rows the grid already holds, so a reload that
            ' does not first empty the grid keeps the old rows.
            rowIndex = dgvXUser.RowCount
            While reader.Read()
                With dgvXUser
                    .Rows.Add(rowIndex)
                    .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143544)).Value = reader(StringTable2.GetString(278281)).ToString()
                    .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143548)).Value = reader(StringTable2.GetString(278294)).ToString()
                    .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143552)).Value = reader(StringTable2.GetString(277915)).ToString()
                    .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143556)).Value = reader(StringTable2.GetString(278345)).ToString()
                    ' CBool accepts text such as True, False or a number; any other text throws
                    ' InvalidCastException, which the Catch below reports.
                    If CBool(reader(StringTable2.GetString(278812)).ToString()) Then
                        .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143560)).Value = (ResourceReader.ReadInt32(143564) <> 0)
                    Else
                        .Rows(CInt(rowIndex)).Cells(ResourceReader.ReadInt32(143568)).Value = (ResourceReader.ReadInt32(143572) <> 0)
                    End If
                End With
                rowIndex = rowIndex + ResourceReader.ReadInt32(143576)
            End While
            ' The count comes from RowCount after the loop, so it includes rows the grid held
            ' before this load.
            lblXCount.Text = StringTable2.GetString(29531) & CStr(dgvXUser.RowCount) & StringTable2.GetString(35949)
            reader.Close()
        Catch ex As Exception
            ' Any failure shows only its message; rows added before it stay in the grid, and the
            ' count label is not updated.
            MessageBox.Show(ex.Message)
        Finally
            ' Closes the reader when an exception skipped the Close call above.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
        End Try
        txtXSearch.SelectAll()
    End Sub

    Private Sub OnGridCellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles grdPrivilege.CellFormatting
        ' Only display values change. The column checked here is named by the same StringTable2
        ' entry as the field LoadSelectedUser puts into txtXPassword, and each of its values shows
        ' as one stored character repeated to the value's length, so a six-character value shows
        ' six copies.
        Dim columnName As String = dgvXUser.Columns(e.ColumnIndex).Name
        If columnName = StringTable2.GetString(277915) Then
            If e.Value IsNot Nothing Then e.Value = New String(ChrW(ResourceReader.ReadInt32(143592)), e.Value.ToString().Length)
        End If
    End Sub

    ''' <summary>
    ''' Runs on SelectionChanged and is also called from OnEditClick and the grid's Enter key. The
    ''' selected row's key goes into _currentRecordIndex. The loaded login and full name go into the
    ''' boxes' Tag, which SaveUserClick compares to skip duplicate checks on unchanged values.
    ''' </summary>
    Private Sub LoadSelectedUser(ByVal sender As Object, ByVal e As EventArgs) Handles grdPrivilege.SelectionChanged
        Dim userTable As DataTable
        If chkXNew.Checked Then
            txtXUserName.Focus()
        Else
            ' Returns without loading when the grid has no more rows than the stored value.
            If dgvXUser.RowCount <= ResourceReader.ReadInt32(143596) Then
                Return
            End If
            SetControlsEnabled(ResourceReader.ReadInt32(143604) <> 0)
            _currentRecordIndex = CInt(dgvXUser(ResourceReader.ReadInt32(143608), dgvXUser.CurrentRow.Index).Value)
            DatabaseModule.SqlText = StringTable2.GetString(278823) & CStr(_currentRecordIndex) & StringTable2.GetString(278777)
            If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(143612) Then DatabaseModule.Connection.Open()
            DatabaseModule.Adapter = New OleDbDataAdapter(DatabaseModule.SqlText, DatabaseModule.Connection)
            DatabaseModule.DataSet = New System.Data.DataSet()
            DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)
            userTable = DatabaseModule.DataSet.Tables(ResourceReader.ReadInt32(143616))
            txtXUserName.Text = "" & userTable.Rows(ResourceReader.ReadInt32(143620))(StringTable2.GetString(278294)).ToString()
            txtXUserName.Tag = txtXUserName.Text
            txtXPassword.Text = "" & userTable.Rows(ResourceReader.ReadInt32(143624))(StringTable2.GetString(277915)).ToString()
            txtXFullName.Text = "" & userTable.Rows(ResourceReader.ReadInt32(143628))(StringTable2.GetString(278345)).ToString()
            txtXFullName.Tag = txtXFullName.Text
            chkXAdmin.Checked = CBool(userTable.Rows(ResourceReader.ReadInt32(143632))(StringTable2.GetString(278812)).ToString())
            ' When the trimmed value matches a StringTable2 string, the admin box and login box
            ' get one pair of stored enabled states; otherwise they get another.
            If Trim(userTable.Rows(ResourceReader.ReadInt32(143636))(StringTable2.GetString(278281)).ToString()) = StringTable2.GetString(9059) Then
                chkXAdmin.Enabled = ResourceReader.ReadInt32(143648) <> 0
                txtXUserName.Enabled = ResourceReader.ReadInt32(143652) <> 0
            Else
                chkXAdmin.Enabled = ResourceReader.ReadInt32(143656) <> 0
                txtXUserName.Enabled = ResourceReader.ReadInt32(143660) <> 0
            End If
            userTable = Nothing
            DatabaseModule.DataSet.Dispose()
            DatabaseModule.Adapter.Dispose()
            ' Set last, after the boxes are filled, so the next save takes the branch matching
            ' this flag.
            _isEditing = ResourceReader.ReadInt32(143664) <> 0
            txtXUserName.Focus()
        End If
    End Sub
End Class
