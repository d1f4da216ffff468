' Exports the invoice grid to a PDF file the user chooses and then opens that file. It also copies
' a column value from the selected invoice row into DatabaseModule.UserName before closing the
' form. Enter in either date picker is swallowed and replaced with a sent keystroke.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports Support

Partial Public Class frmInvoiceData
    Inherits DevExpress.XtraEditors.XtraForm

    '//--- Print Pdf Invoice ---*--- 06-07-2023
    Private Sub OnExportInvoiceClick(sender As Object, e As EventArgs) Handles itemPrint.Click
        If gvInvoices.RowCount = 0 Then Return
        ' The button stays disabled during the dialog and the export, and the Finally block
        ' re-enables it even if either one throws.
        btnSaveAsPdf.Enabled = False
        Try
        Using sfd As New SaveFileDialog()
        With sfd
            .Filter = StringTable2.GetString(33925)
            .Title = StringTable2.GetString(33968)
            .DefaultExt = StringTable2.GetString(34003)
            .InitialDirectory = StringDateHelpers.NormalizeText(Application.StartupPath)
            .RestoreDirectory = True
        End With
        If sfd.ShowDialog() = DialogResult.OK Then
            ' Stops the printed columns from being stretched to fit the page width.
            gvInvoices.OptionsPrint.AutoWidth = False
            ' Both objects are disposed once the PDF is written.
            Using ps As New PrintingSystem(), link As New PrintableComponentLink(ps)
            link.Component = grdInvoices
            link.CreateDocument()
            link.PrintingSystem.ExportToPdf(sfd.FileName)
            Using Process.Start(sfd.FileName)
            End Using
            End Using
        End If
        End Using
        Finally
        btnSaveAsPdf.Enabled = True
        End Try
    End Sub

    Private Sub OnCheckInvoiceClick(sender As Object, e As EventArgs)
        If TryCast(grdInvoices.MainView, GridView).RowCount = 0 Then Return
        ' Uses the first of the selected rows, so it expects at least one row to be selected.
        DatabaseModule.UserName = CStr(gvInvoices.GetRowCellValue(gvInvoices.GetSelectedRows()(0), StringTable2.GetString(17092)))
        Me.Close()
    End Sub
    '//--- Print Pdf Invoice ---*--- 06-07-2023

    Private Sub OnDateBeginKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDateBegin.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Keeps Enter from reaching the picker.
            e.SuppressKeyPress = True
            SendKeys.Send(StringTable2.GetString(11733))
        End If
    End Sub

    Private Sub OnDateEndKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDateEnd.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' Same as the begin-date handler.
            SendKeys.Send(StringTable2.GetString(11733))
        End If
    End Sub

End Class
