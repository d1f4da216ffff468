' Shift+Down in either of two quantity boxes moves focus straight to the total amount box;
' otherwise the keys behave normally.
Imports BelriRia.SharedClass
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.VisualBasic.FileIO
Imports System.Management
Imports BelriRia.clsBank
Imports BelriRia.clsMain
Imports BelriRia.clsDevXGrid
Imports BelriRia.clsTaskStatus
Imports BelriRia.clsEDC
Imports BelriRia.clsDevControls
Imports BelriRia.clsBankDET
Imports BelriRia.clsPDC
Imports BelriRia.frmStock
Imports BelriRia.clsDevEdit
Partial Public Class frmCashMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' KeyData must equal exactly Shift+Down, so Ctrl+Shift+Down or a plain Down does nothing here.
    ''' </summary>
    Private Sub txtCashQTY1_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        If e.KeyData = (Keys.Shift Or Keys.Down) Then
            ' Marking the key as input keeps it from being processed as a dialog navigation key
            ' before focus moves.
            e.IsInputKey = True
            Call txtTotalAmount.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same shortcut as the first quantity box, for the second.
    ''' </summary>
    Private Sub txtCashQTY2_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        If e.KeyData = (Keys.Shift Or Keys.Down) Then
            e.IsInputKey = True
            Call txtTotalAmount.Focus()
        End If
    End Sub
End Class
