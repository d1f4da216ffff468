Imports System.Data.OleDb
Imports Support

Partial Public Class frmSupplier
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' btnNext's action (PageDown): the next supplier in the list.
    ''' </summary>
    Private Sub MoveToNextSupplier(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        GridView1.MoveNext()
    End Sub

    ''' <summary>
    ''' btnPrevious's action (PageUp): the previous supplier in the list.
    ''' </summary>
    Private Sub MoveToPreviousSupplier(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevious.Click
        GridView1.MovePrev()
    End Sub

    ''' <summary>
    ''' btnFirst's action (Home): the first supplier in the list.
    ''' </summary>
    Private Sub MoveToFirstSupplier(ByVal sender As Object, ByVal e As EventArgs) Handles btnFirst.Click
        GridView1.MoveFirst()
    End Sub

    ''' <summary>
    ''' Picks the focused supplier for the window that opened this one as a lookup: its identifier
    ''' goes to DatabaseModule.UserName and the window closes.
    ''' </summary>
    Private Sub SelectFocusedRow(ByVal sender As Object, ByVal e As EventArgs) Handles ItemSelect.Click
        Dim row As DataRow = GridView1.GetFocusedDataRow()
        If row Is Nothing Then Exit Sub
        DatabaseModule.UserName = row(0).ToString()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the supplier in the boxes: a new row, or the row of its identifier while editing. The
    ''' list is then reloaded and the boxes locked.
    ''' </summary>
    Private Sub SaveSupplier()
        Dim columns() As ColumnStruct = SupplierTableColumnStruct
        Dim values() As Object = EntryBoxes().Select(Function(box, i) If(i < 2, box.Text.Trim(), box.Text)).ToArray()
        Dim names As New List(Of String)
        For i As Integer = SupIDCol To SupEmailCol
            names.Add(columns(i).ColumnName)
        Next
        Dim sql As String
        If _isEditing Then
            sql = "UPDATE " & SupplierTable & " SET " & String.Join(" = ?, ", names.GetRange(1, names.Count - 1)) & " = ? WHERE " & names(0) & " = ?"
            values = values.Skip(1).Concat({values(0)}).ToArray()
        Else
            sql = "INSERT INTO " & SupplierTable & " (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", names.Select(Function(n) "?")) & ")"
        End If
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        Using command As New OleDbCommand(sql, DatabaseModule.Connection)
            For Each value As Object In values
                command.Parameters.AddWithValue("?", value)
            Next
            command.ExecuteNonQuery()
        End Using
        dgvData.DataSource = LoadSuppliers()
        SetControlsEnabled(False)
    End Sub

    ''' <summary>
    ''' The entry boxes in the order of the supplier table's columns that the list shows and the
    ''' save writes (identifier to e-mail).
    ''' </summary>
    Private Function EntryBoxes() As Control()
        Return {txtSupplierID, txtSupplierName, txtAddress, txtAmphur, cmbProvince, txtTelephone, txtFacsimile, txtContactPerson, txtMobile, txtEmail}
    End Function

    ''' <summary>
    ''' Add: empty boxes, unlocked for a new supplier.
    ''' </summary>
    Private Sub AddSupplier(ByVal sender As Object, ByVal e As EventArgs) Handles itemAdd.Click
        For Each box As Control In EntryBoxes()
            box.Text = ""
            box.Tag = Nothing
        Next
        _isEditing = False
        SetControlsEnabled(True)
        txtSupplierID.Focus()
    End Sub

    ''' <summary>
    ''' Edit: the focused supplier's columns in the boxes, unlocked; the save then updates its row.
    ''' </summary>
    Private Sub EditSupplier(ByVal sender As Object, ByVal e As EventArgs) Handles itemEdit.Click
        Dim row As DataRow = GridView1.GetFocusedDataRow()
        If row Is Nothing Then Exit Sub
        Dim boxes() As Control = EntryBoxes()
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = row(i).ToString()
            ' The save's duplicate checks skip a code or name that is still the supplier's own.
            boxes(i).Tag = boxes(i).Text
        Next
        _isEditing = True
        SetControlsEnabled(True)
        txtSupplierName.Focus()
    End Sub

    ''' <summary>
    ''' Display: the list searched in the focused column for the text the user gives.
    ''' </summary>
    Private Sub SearchFocusedColumn(ByVal sender As Object, ByVal e As EventArgs) Handles itemDisplay.Click
        If GridView1.FocusedColumn IsNot Nothing Then LoadSupplierGrid(True, GridView1.Columns.IndexOf(GridView1.FocusedColumn))
    End Sub

    ''' <summary>
    ''' Unlocks or locks the supplier's boxes and its save button.
    ''' </summary>
    Private Sub SetControlsEnabled(ByVal enabled As Boolean)
        GroupBox1.Enabled = enabled
        ItemSave.Enabled = enabled
    End Sub
End Class
