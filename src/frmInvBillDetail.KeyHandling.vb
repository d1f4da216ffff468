' Keyboard and button handlers for the bill detail form. Most of them turn the Enter key into a
' forward focus move through the tab order, so data entry can go from field to field without the
' mouse. Two buttons open frmEmployee as a modal dialog and get its result back through the shared
' DatabaseModule.UserName, which is cleared before and after each use. A non-blank result goes to
' LoadBillDetail or SaveBillDetail. Other handlers reorder rows of DataGridView1 while keeping the
' selected column, and toggle the visibility of buttons.
Option Compare Text

Imports System.Math
Imports DevComponents.DotNetBar

Imports DevComponents.DotNetBar.Controls
Imports DevComponents
Imports System.Data.OleDb
Imports Support


Partial Public Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Character 13 is the carriage return that Enter produces in KeyPress. Marking it handled
    ''' stops the text box from acting on it, and SelectNextControl moves forward through tab-stop
    ''' controls, going into containers and wrapping past the last one. Any other key is left for
    ''' the box to process.
    ''' </summary>
    Private Sub HandleAmountKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercentValue.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        Else
            e.Handled = CBool(vbFalse)
        End If

    End Sub

    ''' <summary>
    ''' Same Enter-to-next-field rule as the amount box, applied to the currency rate box.
    ''' </summary>
    Private Sub HandleRateKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCntcurrencyRate.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        Else
            e.Handled = CBool(vbFalse)
        End If

    End Sub

    ''' <summary>
    ''' KeyDown form of the Enter rule for the drop-down lists, repeated for each list below. Only
    ''' Enter is marked handled, and every other key passes through untouched.
    ''' </summary>
    Private Sub HandleKeyDownCode50936(sender As Object, e As KeyEventArgs) Handles ddlInwardOutward.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        End If
    End Sub

    Private Sub HandleKeyDownCode50944(sender As Object, e As KeyEventArgs) Handles ddlRefBillType.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        End If
    End Sub

    Private Sub HandleKeyDownCode50952(sender As Object, e As KeyEventArgs) Handles cmbType.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        End If
    End Sub

    Private Sub HandleKeyDownCode50960(sender As Object, e As KeyEventArgs) Handles cmbMode.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        End If
    End Sub

    Private Sub HandleKeyDownCode50968(sender As Object, e As KeyEventArgs) Handles cmbBillType.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        End If
    End Sub

    Private Sub HandleKeyDownCode50976(sender As Object, e As KeyEventArgs) Handles cmbStation.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        End If
    End Sub

    Private Sub HandleKeyDownCode50984(sender As Object, e As KeyEventArgs) Handles cmbPrintType.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus forward. Any other character is swallowed whenever
    ''' StringDateHelpers.IsWeekendDay returns True for its character code, so that call decides
    ''' what can be typed here.
    ''' </summary>
    Private Sub HandleCodeKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtItemCode.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If

    End Sub

    ''' <summary>
    ''' UserName is blanked first so that a value left by an earlier lookup cannot be taken as a
    ''' choice made in this dialog. OpenedFromLookup is set before frmEmployee is shown.
    ''' </summary>
    Private Sub ShowEmployeeLookup(sender As Object, e As EventArgs) Handles EmployeeButton.Click
        DatabaseModule.UserName = ""
        AppFlags.OpenedFromLookup = CBool(vbTrue)
        Dim frm As frmEmployee = New frmEmployee
        frm.ShowDialog()
        frm.Dispose()

        ' The value is passed on when it is non-empty or not all spaces. For example, " " has
        ' length 1 and is loaded, while "" fails both tests and nothing is loaded.
        If Len(DatabaseModule.UserName) > CDec(vbFalse) Or (Trim(DatabaseModule.UserName) = "") = CBool(vbFalse) Then
            LoadBillDetail(DatabaseModule.UserName)
        End If
        ' Cleared again so the shared field does not carry this result to the next caller.
        DatabaseModule.UserName = ""
    End Sub

    Private Sub HandleTextKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNarration.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        Else
            ' The narration box uses the same Enter and character-filter rules as the item code
            ' box.
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If

    End Sub

    Private Sub SyncSelectionState(sender As Object, e As EventArgs) Handles ItemComboBox.SelectedIndexChanged
        ' btnInsertNewItem shows only while index 0 of cmbItemNo is selected. Any other index,
        ' including -1 for no selection, hides it.
        If cmbItemNo.SelectedIndex = CDec(vbFalse) Then
            btnInsertNewItem.Visible = CBool(vbTrue)
        Else
            btnInsertNewItem.Visible = CBool(vbFalse)
        End If

    End Sub

    ''' <summary>
    ''' Opens the My.Forms default instance of frmEmployee with OpenedForEdit off, and saves any
    ''' non-blank returned value. It then sets AllowNew and returns focus to cmbCustomerNumber.
    ''' </summary>
    Private Sub ValidateAndClearDetail(sender As Object, e As EventArgs) Handles btnInsertNewItem.Click
        DatabaseModule.UserName = ""

        AppFlags.OpenedForEdit = CBool(vbFalse)
        My.Forms.frmEmployee.ShowDialog()

        If Len(DatabaseModule.UserName) > CDec(vbFalse) Or (Trim(DatabaseModule.UserName) = "") = CBool(vbFalse) Then
            SaveBillDetail(DatabaseModule.UserName)
        End If
        AppFlags.AllowNew = CBool(vbTrue)
        DatabaseModule.UserName = ""
        Me.cmbCustomerNumber.Focus()
    End Sub

    Private Sub HandleEnterKeyDown(sender As Object, e As KeyEventArgs) Handles txtAgent.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = CBool(vbTrue)
            SelectNextControl(ActiveControl, CBool(vbTrue), CBool(vbTrue), CBool(vbTrue), CBool(vbTrue))
        End If
    End Sub

    Private Sub MoveGridRowUp(sender As Object, e As EventArgs) Handles MoveUpButton.Click
        ' An empty grid has nothing to move.
        If Me.DataGridView1.RowCount = 0 Then
            Exit Sub
        End If

        Try
            With Me.DataGridView1
                ' The first selected cell decides which row moves. Row 0 cannot go higher.
                Dim i As Integer = .SelectedCells(0).RowIndex

                If i = 0 Then
                    Exit Sub
                End If

                Dim col As Integer = .SelectedCells(0).ColumnIndex
                Dim rows As DataGridViewRowCollection = .Rows
                Dim rw As DataGridViewRow = rows(i)
                ' The row object is removed and reinserted one place above, so row 3 becomes row
                ' 2. The cell in the same column is then reselected so that repeated clicks keep
                ' moving the same row. Exceptions, such as one from SelectedCells(0) when nothing
                ' is selected, are caught and ignored.
                rows.Remove(rw)
                rows.Insert(i - 1, rw)

                .ClearSelection()
                .Rows(i - 1).Cells(col).Selected = CBool(vbTrue)
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MoveGridRowDown(sender As Object, e As EventArgs) Handles MoveDownButton.Click
        If Me.DataGridView1.RowCount = 0 Then
            Exit Sub
        End If

        Try
            With Me.DataGridView1
                Dim i As Integer = .SelectedCells(0).RowIndex

                ' The last row cannot move down. Otherwise row i goes to i + 1; for example, row 2
                ' of 5 becomes row 3.
                If i = .Rows.Count - 1 Then
                    Exit Sub
                End If

                Dim col As Integer = .SelectedCells(0).ColumnIndex
                Dim rows As DataGridViewRowCollection = .Rows
                Dim rw As DataGridViewRow = rows(i)
                rows.Remove(rw)
                rows.Insert(i + 1, rw)

                .ClearSelection()
                .Rows(i + 1).Cells(col).Selected = CBool(vbTrue)
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnTabSelectionChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles MainTabControl.SelectedTabChanged
        ' The save and delete item buttons show only on tab 0 and are hidden on tabs 1 and 2. Any
        ' other index leaves them as they were.
        Select Case SuperTabControl1.SelectedTabIndex
            Case 0
                Me.btnSaveItem.Visible = CBool(vbTrue)
                Me.btnDeleteItem.Visible = CBool(vbTrue)
            Case 1, 2
                Me.btnSaveItem.Visible = CBool(vbFalse)
                Me.btnDeleteItem.Visible = CBool(vbFalse)
        End Select
    End Sub

End Class
