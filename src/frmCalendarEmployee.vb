' Collects a date range and an employee choice, then hands them back through shared module state.
' Loading the form resets the pickers to today and fills the employee list from the database, with
' a placeholder entry first. OK stores the formatted dates and the chosen code, marks the dialog
' OK and hides it. Close stores code -1 instead. F11 and F12 stand in for OK and close, and Enter
' in each input moves focus onward.
Imports Support
Public Class frmCalendarEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmCalendarEmployee_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Hide()
        Me.Dispose()
    End Sub
    Private Sub frmCalendarEmployee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F11
                ' The key event arguments are passed on as plain EventArgs, so F11 runs exactly
                ' the same steps as clicking OK.
                OkButton_Click(sender, e)
            Case Keys.F12
                Me.Close()
        End Select
    End Sub
    Private Sub frmCalendarEmployee_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        DatabaseModule.IsInitialized = False
        ' Round-tripping through the short date string drops the time part, so 14:35 today becomes
        ' midnight today.
        DateBeginPicker.Value = CDate(Date.Now.ToShortDateString)
        DateEndPicker.Value = CDate(Date.Now.ToShortDateString)
        LoadComboWorkEmployee()
    End Sub
    Private Sub LoadComboWorkEmployee()
        DatabaseModule.SqlText = SQLSelect_leWorkEmployee
        Try
            If DatabaseModule.Connection.State = ConnectionState.Closed Then
                DatabaseModule.Connection.Open()
            End If
            DatabaseModule.Command = New System.Data.OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
            Dim gblDataReader As System.Data.OleDb.OleDbDataReader = DatabaseModule.Command.ExecuteReader
            Dim dtblChargeNature As DataTable = New DataTable
            dtblChargeNature.Load(gblDataReader)
            ' The display column is named by joining the two field names with a space, so the
            ' query must return a column with exactly that name; the placeholder row below fills
            ' the same column.
            EmployeeCombo.DisplayMember = GLBEmFirstname & " " & GLBEmLastname
            EmployeeCombo.ValueMember = GLBEmCode
            EmployeeCombo.DataSource = dtblChargeNature

            ' The placeholder goes in after binding and is selected, so OK with no real choice
            ' stores -1, the same code that Close stores.
            Dim drChargeNature As DataRow = dtblChargeNature.NewRow
            drChargeNature.Item(GLBEmFirstname & " " & GLBEmLastname) = GLBPXToSelect
            drChargeNature.Item(GLBEmCode) = -1
            dtblChargeNature.Rows.InsertAt(drChargeNature, 0)
            EmployeeCombo.SelectedIndex = 0
        Catch ex As Exception
            ' On failure the error is shown and the list stays unfilled.
            MsgBox(ex.Message, MsgBoxStyle.Critical, NothingHolder.Payload)
        End Try
    End Sub
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        DatabaseModule.StartTime = FormatDateTimeShort(DateBeginPicker.Value)
        DatabaseModule.EndTime = FormatDateTimeShort(DateEndPicker.Value)
        DatabaseModule.IsInitialized = False
        ' A selected value that isn't numeric leaves the previous employee code in place.
        If IsNumeric(EmployeeCombo.SelectedValue) Then AppFlags.EmployeeCode = CInt(EmployeeCombo.SelectedValue)
        ' The result ends ShowDialog as a close does (FormClosed then disposes the form); Mono gives
        ' the caller's windows back their clicks only then, not when a shown dialog is just hidden.
        Me.DialogResult = DialogResult.OK : Me.Hide()
    End Sub
    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        DatabaseModule.IsInitialized = False
        AppFlags.EmployeeCode = -1
        Me.Close()
    End Sub

    Private Sub DateEndPicker_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateEndPicker.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key keeps Enter from reaching the control, and the sent Tab moves
            ' focus to the next field.
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    Private Sub DateBeginPicker_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateBeginPicker.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
    Private Sub EmployeeCombo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EmployeeCombo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{tab}")
        End If
    End Sub
End Class
