' Handles export, batch processing and detail reload over two DevExpress grids: cxgSerieFHNumbers
' lists bills by Id, and cxgDetaliu holds the detail view. The export path renders cxgDetaliu to a
' PDF and opens it. The batch path walks the selected bill rows, runs database commands for each
' Id through _database, and removes each processed row. A mouse-down on the detail view reloads
' details for the bill focused in cxgSerieFHNumbers, toggling the shared Support.DatabaseModule
' flags around the call.
Imports DevExpress.XtraPrinting

Partial Public Class frmInvBillMain
    Inherits System.Windows.Forms.Form

    Private Sub ExportBill(sender As Object, e As EventArgs) Handles btnGenerateRecFacture.Click
        If cxgSerieFHNumbers.RowCount = 0 Then

            Return
        End If

        ' The button stays disabled until the Finally block, so repeated clicks can't start
        ' overlapping exports.
        btnGenerateRecFacture.Enabled = False

        Dim dlgOp As New SaveFileDialog
        With dlgOp
            .Filter = "Fisier PDF (*.pdf)|*.pdf|Toate fisierele|*.*"
            .DefaultExt = "pdf"
            .Title = ""
            .InitialDirectory = Trim(CurDir())
            .RestoreDirectory = True
        End With

        Dim Printer As PrintableComponentLink = Nothing
        Dim Printing As PrintingSystem = Nothing

        Try
        If dlgOp.ShowDialog = vbOK Then
            cxgSerieFHNumbers.OptionsPrint.AutoWidth = False

            Printing = New DevExpress.XtraPrinting.PrintingSystem()

            Printer = New DevExpress.XtraPrinting.PrintableComponentLink(Printing)

            ' Only cxgDetaliu is rendered into the PDF, even though the empty-check and AutoWidth
            ' apply to cxgSerieFHNumbers.
            Printer.Component = Me.cxgDetaliu

            Printer.CreateDocument()

            Printer.PrintingSystem.ExportToPdf(dlgOp.FileName)

            ' Opening the saved file with the shell starts its associated viewer, and the returned
            ' Process handle is disposed at once.
            Using System.Diagnostics.Process.Start(dlgOp.FileName)
            End Using

        End If

        Finally
            ' Cleanup and re-enabling run even when export throws, but the exception itself still
            ' propagates to the caller.
            If Printer IsNot Nothing Then Printer.Dispose()
            If Printing IsNot Nothing Then Printing.Dispose()
            btnGenerateRecFacture.Enabled = True
        End Try

    End Sub

    Private Sub OnPlaceholderClick(sender As Object, e As EventArgs) Handles btnHelp.Click
    End Sub

    Private Sub ProcessRowIndexes(sender As Object, e As EventArgs) Handles btnPrintBill.Click
        If cxgSerieFHNumbers.RowCount = 0 Then

            Return
        End If

        ' In quiet mode only a message box appears, and no rows are processed.
        If Support.AppFlags.IsQuietMode Then
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim varray As Integer() = cxgSerieFHNumbers.GetSelectedRows()
            ' Selections above 300 rows need confirmation; answering No leaves the grid untouched.
            If varray.Length > 300 Then
                Select Case MessageBox.Show("Doriti sa cititi datele pentu mai mult de 300 de Facturi din aceasta serie?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Case Windows.Forms.DialogResult.No
                        Return

                End Select

            End If
            cxgSerieFHNumbers.BeginUpdate()
            Dim j As Integer = 0
            Dim IdFactura As Long

            ' Walking from the last selected handle toward the first keeps earlier handles from
            ' shifting when a row is deleted.
            For j = varray.Length - 1 To 0 Step -1
                Dim rowHandle As Integer = varray(j)
                ' Negative handles are not data rows, such as group rows, so they are skipped.
                If rowHandle < 0 Then Continue For
                ' An Id of 0 stops the whole loop, so any remaining selected rows are left
                ' unprocessed.
                If CLng(cxgSerieFHNumbers.GetRowCellValue(rowHandle, cxgSerieFHNumbers.Columns("Id")).ToString()) = 0 Then
                    Exit For
                End If

                IdFactura = CLng(cxgSerieFHNumbers.GetRowCellValue(rowHandle, "Id"))
                Dim sstr As String = "Tipareste_Serie_OPF " & IdFactura
                ' The second command runs only if the first load reports success.
                If (_database.LoadDatafromDataBase(sstr)) Then
                    sstr = "Tipareste_Serie_OPF_doc " & IdFactura
                    _database.LoadDatafromDataBase(sstr)
                End If
                ' Each row is removed once processed, so the row count shown in lblTotal drops by
                ' one on each pass.
                cxgSerieFHNumbers.DeleteRow(rowHandle)
                lblTotal.Text = "" & cxgSerieFHNumbers.RowCount & ""

            Next
            cxgSerieFHNumbers.EndUpdate()
        End If
    End Sub

    Private Sub HandleGridMouseDown(ByVal sender As Object, ByVal e As EventArgs) Handles gridViewBillDetails.MouseDown
        If TryCast(cxgDetaliu.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount = 0 Then

            Return
        End If

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(TryCast(e, DevExpress.Utils.DXMouseEventArgs).Location)

        ' Clicks on column headers are ignored so sorting or resizing doesn't trigger a reload.
        If hi.InColumnPanel Then
            Return
        End If

        Try
            _lastBillCount = CLng(cxgSerieFHNumbers.GetRowCellValue(cxgSerieFHNumbers.FocusedRowHandle, cxgSerieFHNumbers.Columns("Id")).ToString())
            ' For example, a focused row with Id 0 exits here without touching the flags.
            If IsNothing(_lastBillCount) Or _lastBillCount <= 0 Then Exit Sub

            If TryCast(cxgDetaliu.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount = 0 Then Exit Sub

            Support.DatabaseModule.IsDataLoaded = False
            Support.DatabaseModule.IsUpdating = True
            ShowBillDetail()
            Support.DatabaseModule.IsDataLoaded = True
            Support.DatabaseModule.IsUpdating = False

        Catch ex As Exception
            ' The flags are restored on failure as well, so a failed reload doesn't leave them in
            ' the updating state.
            Support.DatabaseModule.IsDataLoaded = True
            Support.DatabaseModule.IsUpdating = False
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub HandleEnterKeyDown(sender As Object, e As KeyEventArgs) Handles dteFromDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key press stops the date editor from handling Enter itself before
            ' SendKeys runs.
            e.SuppressKeyPress = True
            SendKeys.Send("")
        End If

    End Sub

    Private Sub HandleShortcutKeyDown(sender As Object, e As KeyEventArgs) Handles dteToDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("")
        End If

    End Sub

End Class
