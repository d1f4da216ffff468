Imports System.Data.OleDb
Imports Support

Partial Public Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The employees' table and its key. The key is the column the list's summary reads by name;
    ''' the window's own queries name the table only in hidden strings, so its name here is the
    ''' plain one the key suggests.
    ''' </summary>
    Private Const EmployeeTable As String = "Employees"
    Private Const EmployeeKey As String = "EmployeeID"

    ''' <summary>
    ''' Opens the focused employee for editing: the save then updates that employee's row.
    ''' </summary>
    Private Sub EditEmployee(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit.Click
        Dim row As DataRow = viewEmployee.GetFocusedDataRow()
        If row Is Nothing Then Exit Sub
        _employeeId = CInt(row(EmployeeKey))
        _autoIdEnabled = False
        SetControlsEnabled(True)
    End Sub

    ''' <summary>
    ''' Deletes the focused employee once the user confirms, then reloads the list.
    ''' </summary>
    Private Sub DeleteEmployee(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Dim row As DataRow = viewEmployee.GetFocusedDataRow()
        If row Is Nothing Then Exit Sub
        If MessageBox.Show("", gMsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        Using command As New OleDbCommand("DELETE FROM " & EmployeeTable & " WHERE " & EmployeeKey & " = ?", DatabaseModule.Connection)
            command.Parameters.AddWithValue("?", row(EmployeeKey))
            command.ExecuteNonQuery()
        End Using
        GridBinder.Invoke(gridEmployee, LoadEmployeeTable(False, 0))
    End Sub
End Class
