' Handles keys and toolbar clicks on the received grid. Enter and a forwarded F5 flip the
' CostPrice column's customization state and open frmReceivedDetail for the focused ReceivedNo, in
' mode 3 or 1. The key-down handler forwards F5 to the key-press handler, raising isF5KeyDown only
' for that call. Save and Load set isEditMode to 2 or 1 and reset the controls.
Imports System.Data.OleDb
Imports BelriRia.clsMain
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors

Partial Public Class frmReceivedMain
    Inherits Form

#Region "GridAndXtra Editors Events"
    ''' <summary>
    ''' Chr(Keys.F5) is the character "t" (116), so this flag keeps a typed "t" from opening the
    ''' detail form.
    ''' </summary>
    Private isF5KeyDown As Boolean

    Private Sub ReceivedKeyPress(sender As Object, e As KeyPressEventArgs) Handles GridView.KeyPress
        Try
            ' If no data row is focused, this read fails and the Catch shows the error.
            Dim ReceivedID As Integer = dgvReceived.GetDataRow(dgvReceived.FocusedRowHandle).Item("ReceivedID").ToString
            ' Typing in the ReceivedNo column, other than Enter, space or tab, falls into this
            ' empty branch.
            If (dgvReceived.FocusedColumn.FieldName = "ReceivedNo" AndAlso e.KeyChar <> ControlChars.Cr AndAlso e.KeyChar <> " "c AndAlso e.KeyChar <> vbTab) OrElse e.KeyChar = Chr(Keys.Down) OrElse e.KeyChar = Chr(Keys.Up) Then
            Else
                If isF5KeyDown AndAlso e.KeyChar = Chr(Keys.F5) Then
                    ' The second argument inverts CostPrice's current ShowInCustomizationForm
                    ' value.
                    enable_disable_grid_columns(dgvReceived, Not (dgvReceived.Columns("CostPrice").OptionsColumn.ShowInCustomizationForm), e.KeyChar = Chr(Keys.F5))

                    openXtraform(frmReceivedDetail.Text, New frmReceivedDetail, 1, GridView.GetDataRow(GridView.FocusedRowHandle).Item("ReceivedNo").ToString)
                    dgvReceived_click()
                    isRecordFoundReceived(Me)
                ElseIf e.KeyChar = Chr(Keys.Enter) Then
                    enable_disable_grid_columns(dgvReceived, Not (dgvReceived.Columns("CostPrice").OptionsColumn.ShowInCustomizationForm), e.KeyChar = Chr(Keys.Enter))

                    openXtraform(frmReceivedDetail.Text, New frmReceivedDetail, 3, GridView.GetDataRow(GridView.FocusedRowHandle).Item("ReceivedNo").ToString)
                    dgvReceived_click()
                    isRecordFoundReceived(Me)
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(_UnExpectedError & " " & ex.Message, _Key, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Closes any wait dialog the failed step left open.
            DevExpress.Utils.WaitDialogForm.CloseForm()
        End Try
    End Sub

    Private Sub HandleKeyDown3(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView.KeyDown
        If e.KeyValue = Keys.Up Or e.KeyValue = Keys.Down Then
            dgvReceived_click()
            e.Handled = True
        ElseIf e.KeyCode = Keys.F5 Then
            isF5KeyDown = True
            ' Finally clears the flag even if the call throws.
            Try
                ReceivedKeyPress(sender, New KeyPressEventArgs(Chr(Keys.F5)))
            Finally
                isF5KeyDown = False
            End Try
            e.Handled = True
        End If
    End Sub

    Private Sub OnSaveItemClick(sender As Object, e As EventArgs) Handles SaveItem.Click
        isEditMode = 2
        setTranControls(True, True)
        dgvReceived_click()
        isRecordFoundReceived(Me)
    End Sub

    Private Sub OnLoadItemClick(sender As Object, e As EventArgs) Handles LoadItem.Click
        ' As in ReceivedKeyPress, this read fails with no focused row, and nothing here catches
        ' it.
        Dim ReceivedID As Integer = dgvReceived.GetDataRow(dgvReceived.FocusedRowHandle).Item("ReceivedID").ToString
        isEditMode = 1
        setBlankControl(Me)
        setTranControls(False, True)
        dgvReceived_click()
    End Sub
#End Region

End Class
