' Wires the stock form's lifecycle and keyboard events to shared routines. Loading logs progress,
' runs initScreen, resets two settings, calls loadStockScreen with CmdSql and focuses GridView1.
' Closing calls ShowRibbonBar and SwitchToPreviousSkin. Ctrl+S, Ctrl+D, Ctrl+N and Ctrl+M go to
' existing click handlers, and F1 opens help.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Drawing

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns


Partial Public Class frmStockMain
    Inherits System.Windows.Forms.Form

#Region "Private  methods"

    Private Sub OnNoAction(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OnFormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ShowRibbonBar(Me)
        SwitchToPreviousSkin(Me)
    End Sub

    Private Sub OnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyData includes modifier bits, so each comparison matches only that exact combination;
        ' Ctrl+Shift+S matches no branch.
        Dim modeEcran As System.Windows.Forms.Keys = e.KeyData

        If modeEcran = (Keys.Control Or Keys.S) Then

            ' The handler is bound to Me.KeyDown, so sender is this form and the cast holds.
            Call btnSAVE_Click(CType(sender, frmStockMain), e)

        ElseIf modeEcran = (Keys.Control Or Keys.D) Then

            Call RelayClickEvent(CType(sender, frmStockMain), e)

        ElseIf modeEcran = (Keys.Control Or Keys.N) Then

            Call OnDeleteClick(CType(sender, frmStockMain), e)

        ElseIf modeEcran = (Keys.Control Or Keys.M) Then
            Call btnEDIT_Click(CType(sender, frmStockMain), e)

        ElseIf modeEcran = Keys.Escape Then
            Exit Sub

        ElseIf modeEcran = Keys.F1 Then

            LogEvent(LogFile, Me.Name & " - Loading Documentation....")
            Call displayHelp(Me)

        End If

    End Sub

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LogEvent(LogFile, Me.Name & " - Starting Loading " & Me.Name & " screen ... ")

        Call initScreen()

        LogEvent(LogFile, Me.Name & " - Loading objects for" & Me.Name & " screen ... ")

        TaskDialogShowMore = False

        ' The box is cleared before loadStockScreen runs, so the load always sees it unchecked.
        chkNonSaleItems.Checked = False

        Call loadStockScreen(Me, CmdSql)

        GridView1.Focus()

        LogEvent(LogFile, Me.Name & " - Loading " & Me.Name & " screen completed.")

    End Sub

#End Region

End Class
