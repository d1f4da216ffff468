' Exports the main stock grid to an Excel .xls file the user picks, then opens that file with the
' shell. The export handler does nothing on an empty grid. It disables the export button while it
' runs and re-enables it in the Finally block, whether the dialog is cancelled, the export
' succeeds or it throws.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Partial Public Class frmStockMain
    Inherits System.Windows.Forms.Form


    Private Sub SaveStockReport(sender As System.Object, e As System.EventArgs)
        Dim saveGridTemplate As SaveFileDialog
        Dim _Link As PrintableComponentLink
        Dim _PrintingSystem As PrintingSystem

        If gridViewMain.RowCount = 0 Then
            Exit Sub
        End If

        btnExport.Enabled = False

        Try
        saveGridTemplate = New SaveFileDialog
        saveGridTemplate.Filter = "Excel Files (*.xls)|*.xls"
        saveGridTemplate.Title = "Données exportées"
        saveGridTemplate.DefaultExt = ".xls"
        ' For example, grid "gridMain" and folder "A" give "Stock_gridMain_A.xls".
        saveGridTemplate.FileName = "Stock_" & gridMain.Name & "_" & _StrFolderName & ".xls"
        saveGridTemplate.RestoreDirectory = True

        If saveGridTemplate.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Turning AutoWidth off keeps the columns at their own widths instead of fitting them
            ' to the page width.
            gridViewMain.OptionsPrint.AutoWidth = False
            _PrintingSystem = New PrintingSystem
            _Link = New PrintableComponentLink(_PrintingSystem)
            _Link.Component = gridMain
            ' The document must be built before ExportToXls, because the export writes the
            ' generated document.
            _Link.CreateDocument()
            _Link.PrintingSystem.ExportToXls(saveGridTemplate.FileName)
            Using Diagnostics.Process.Start(saveGridTemplate.FileName)
            End Using
        End If

        Finally
            ' Both stay Nothing if the dialog is cancelled, so they are checked before disposing.
            If _Link IsNot Nothing Then _Link.Dispose()
            If _PrintingSystem IsNot Nothing Then _PrintingSystem.Dispose()
            btnExport.Enabled = True
        End Try

    End Sub

    Private Sub NoOpClickHandler(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

End Class
