Imports Support

Partial Public Class frmManageDetail
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Entries"
    ''' <summary>
    ''' F3 / Add New: the entry box takes a new entry of the list.
    ''' </summary>
    Private Sub HandleAddClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsert.Click
        _isEditing = False
        SetControlsEnabled(False)
        txtEntry.Focus()
    End Sub

    ''' <summary>
    ''' F9 / Edit: the chosen entry's text goes into the entry box, to be saved over that entry.
    ''' </summary>
    Private Sub HandleEditToggle(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit.Click
        Dim list As String() = ListColumns()
        _selectedIndex = CInt(grdManage.CurrentRow.Cells(list(3)).Value)
        _isEditing = True
        SetControlsEnabled(False)
        txtEntry.Text = CStr(grdManage.CurrentRow.Cells(list(4)).Value)
        txtEntry.Focus()
    End Sub

    ''' <summary>
    ''' F4 / Save: the entry box's text is added to the list, or saved over the entry being edited.
    ''' </summary>
    Private Sub SaveDetail(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Dim list As String() = ListColumns()
        If _isEditing Then
            ChangeList("UPDATE [" & list(0) & "] SET [" & list(2) & "] = ? WHERE [" & list(1) & "] = ?", txtEntry.Text, _selectedIndex)
        Else
            ChangeList("INSERT INTO [" & list(0) & "] ([" & list(2) & "]) VALUES (?)", txtEntry.Text)
        End If
    End Sub

    ''' <summary>
    ''' F8 / Delete: the chosen entry is removed from the list.
    ''' </summary>
    Private Sub HandleDeleteClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Dim list As String() = ListColumns()
        ChangeList("DELETE FROM [" & list(0) & "] WHERE [" & list(1) & "] = ?", grdManage.CurrentRow.Cells(list(3)).Value)
    End Sub

    ''' <summary>
    ''' F2 / Cancel: the entry being added or edited is dropped.
    ''' </summary>
    Private Sub HandleClearClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        _isEditing = False
        SetControlsEnabled(True)
    End Sub

    Private Sub HandleRefreshClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdate.Click
        LoadDetailGrid()
    End Sub

    Private Sub HandleExitClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The list's table, its key and entry columns as the table names them, and the same two
    ''' columns as the grid names them, read from the schema of the list's own query (SqlText, which
    ''' LoadDetailGrid ran): the lists' tables and columns are all hidden strings, so none is named
    ''' here. The key is the table's key column, else the first column; the entry is the first other
    ''' column.
    ''' </summary>
    Private Function ListColumns() As String()
        Dim schema As DataTable
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        Using reader As OleDb.OleDbDataReader = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection).ExecuteReader()
            schema = reader.GetSchemaTable()
        End Using
        Dim columns As DataRow() = schema.Rows.Cast(Of DataRow)().ToArray()
        Dim key As DataRow = If(columns.FirstOrDefault(Function(c) Not IsDBNull(c("IsKey")) AndAlso CBool(c("IsKey"))), columns(0))
        Dim entry As DataRow = columns.First(Function(c) c IsNot key)
        Return New String() {CStr(key("BaseTableName")), CStr(key("BaseColumnName")), CStr(entry("BaseColumnName")), CStr(key("ColumnName")), CStr(entry("ColumnName"))}
    End Function

    ''' <summary>
    ''' Runs the change with its values as parameters, tells the caller that its list changed
    ''' (IsReaderOpen, on which it reloads its box) and shows the list again.
    ''' </summary>
    Private Sub ChangeList(ByVal sql As String, ByVal ParamArray values As Object())
        Using command As New OleDb.OleDbCommand(sql, DatabaseModule.Connection)
            For Each value As Object In values
                command.Parameters.AddWithValue("?", value)
            Next
            command.ExecuteNonQuery()
        End Using
        DatabaseModule.IsReaderOpen = True
        _isEditing = False
        LoadDetailGrid()
        SetControlsEnabled(True)
    End Sub

    Private Sub CollectGarbageAndFreeMemory()
        AppUtils.ClearMemory(Me)
    End Sub
#End Region
End Class
