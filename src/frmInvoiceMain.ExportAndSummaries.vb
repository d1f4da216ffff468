' Four click handlers drive gridInvMain and its view gridViewInvMain: two rebind the grid and
' rebuild its grouping and group summary items, and two write the grid to a file picked in a
' SaveFileDialog and then launch that file. The summary handlers share one order: show a modal
' dialog, test DatabaseModule.IsInitialized, bind new data, set up columns, empty the GroupSummary
' collection, then add fresh GridGroupSummaryItem objects. The export handlers set pnlProgress's
' enabled state before and after the work and turn any exception into a message box. Every numeric
' constant and text is read from ResourceReader or StringTable2 at call time.
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports Support

Partial Public Class frmInvoiceMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The modal dialog is shown before anything else, so the grid is only rebuilt after it closes.
    ''' </summary>
    Private Sub ConfirmAndBuildGroupSummaries(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.ConfirmDialog)
        Dim groupItem, totalItem, extraItem As GridGroupSummaryItem

        ' The Boolean is turned into 1 or 0 so it can be compared with a stored integer; when they
        ' match, the grid is left exactly as it was.
        If If(DatabaseModule.IsInitialized, 1, 0) <> ResourceReader.ReadInt32(77840) Then
            GridBinder.Invoke(gridInvMain, LoadInvoiceData(CByte(ResourceReader.ReadInt32(77844))))
            InitializeInvoiceGridColumns()

            ' This early return comes after binding but before the summaries are cleared, so the
            ' previous summary items stay attached to the newly bound data.
            If ViewRowCountReader.Invoke(gridViewInvMain) = ResourceReader.ReadInt32(77848) Then
                Return
            End If

            GridRefresher.Invoke(gridViewInvMain)
            ' Emptying the collection first keeps repeated clicks from stacking duplicate summary
            ' items.
            ListClearer.Invoke(GroupSummaryGetter.Invoke(gridViewInvMain))
            ShowGroupedColumnsSetter.Invoke(ViewOptionsReader.Invoke(gridViewInvMain), ResourceReader.ReadInt32(77852) <> 0)
            ' Each grouping column is looked up by name twice, once for its group index and once
            ' for the ReceiptPrinter2 flag; the two columns get separate stored indexes.
            GroupIndexSetter.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(gridViewInvMain), StringTable2.GetString(27406)), ResourceReader.ReadInt32(77856))
            ReceiptPrinter2.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(gridViewInvMain), StringTable2.GetString(27406)), ResourceReader.ReadInt32(77860) <> 0)
            GroupIndexSetter.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(gridViewInvMain), StringTable2.GetString(17178)), ResourceReader.ReadInt32(77864))
            ReceiptPrinter2.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(gridViewInvMain), StringTable2.GetString(17178)), ResourceReader.ReadInt32(77868) <> 0)

            ' This first item only gets a field name; no summary type, format or footer column is
            ' set on it here.
            groupItem = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(groupItem, StringTable2.GetString(17178))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(gridViewInvMain), groupItem)
            GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(gridViewInvMain), CType(ResourceReader.ReadInt32(77872), GroupFooterShowMode))

            ' The field name and the footer column use the same name string, so this summary is
            ' shown under the column it summarizes.
            totalItem = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(totalItem, StringTable2.GetString(137844))
            SummaryTypeSetter.Invoke(totalItem, CType(ResourceReader.ReadInt32(77876), SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(totalItem, StringTable2.GetString(139273))
            GroupFooterColumnSetter.Invoke(totalItem, CypressHolder.Invoke(UnitHolder.Invoke(gridViewInvMain), StringTable2.GetString(137844)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(gridViewInvMain), totalItem)

            ' Built like the second item, with its own column name, summary type and display
            ' format.
            extraItem = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(extraItem, StringTable2.GetString(18436))
            SummaryTypeSetter.Invoke(extraItem, CType(ResourceReader.ReadInt32(77880), SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(extraItem, StringTable2.GetString(139318))
            GroupFooterColumnSetter.Invoke(extraItem, CypressHolder.Invoke(UnitHolder.Invoke(gridViewInvMain), StringTable2.GetString(18436)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(gridViewInvMain), extraItem)
        End If
    End Sub

    ''' <summary>
    ''' Both export menu items share this handler; the file format is decided from the chosen file
    ''' name, not from which item was clicked.
    ''' </summary>
    Private Sub SaveAndOpenExportedFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemExportXLS.Click, itemExportHTML.Click
        Dim SaveFD As SaveFileDialog

        ' When the row count equals the stored value, no dialog is shown and pnlProgress is left
        ' untouched.
        If ViewRowCountReader.Invoke(gridViewInvMain) <> ResourceReader.ReadInt32(77884) Then
            Try
                SaveFD = SaveFileDialogFactory.Execute()
                EnabledStateSetter.Invoke(pnlProgress, ResourceReader.ReadInt32(77888) <> 0)

                ' The offered file types depend on whether the row count is below a stored
                ' threshold.
                If ViewRowCountReader.Invoke(gridViewInvMain) < ResourceReader.ReadInt32(77892) Then
                    FileDialogFilterSetter.Invoke(SaveFD, StringTable2.GetString(33764))
                Else
                    FileDialogFilterSetter.Invoke(SaveFD, StringTable2.GetString(33835))
                End If
                FileDialogTitleSetter.Invoke(SaveFD, StringTable2.GetString(33872))
                DefaultExtensionSetter.Invoke(SaveFD, StringTable2.GetString(33909))
                ' The dialog starts with a name built from the normalized startup path.
                DialogFileNameSetter.Invoke(SaveFD, StringDateHelpers.NormalizeText(StartupPathGetter.Invoke()))
                RestoreDirectorySetter.Invoke(SaveFD, ResourceReader.ReadInt32(77896) <> 0)

                ' The dialog result is cast to Integer and compared with a stored code; any other
                ' result skips the export and the launch.
                If CInt(DialogShower.Invoke(SaveFD)) = ResourceReader.ReadInt32(77900) Then
                    ' SlotHolder106 is given the formatted file name and a stored text; its result
                    ' chooses between the xls and the xlsx exporter.
                    If SlotHolder106.Execute(Formatter.Execute(FileDialogFileNameReader.Invoke(SaveFD), ResourceReader.ReadInt32(77904)), StringTable2.GetString(33918), ResourceReader.ReadInt32(77908) <> 0) = ResourceReader.ReadInt32(77912) Then
                        GridXlsExporter.Invoke(gridInvMain, FileDialogFileNameReader.Invoke(SaveFD))
                    Else
                        GridXlsxExporter.Invoke(gridInvMain, FileDialogFileNameReader.Invoke(SaveFD))
                    End If

                    ' The Using block disposes the returned Process object at once; disposing it
                    ' frees the handle and does not end the started program.
                    Using Processrun As System.Diagnostics.Process = ProcessStarter.Execute(FileDialogFileNameReader.Invoke(SaveFD))
                    End Using
                End If

            Catch ex As Exception
                MessageBoxShower.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(77916), MessageBoxButtons), CType(ResourceReader.ReadInt32(77920), MessageBoxIcon))
            End Try

            ' Placed after the Try block, so the panel state is restored both after success and
            ' after a caught exception.
            EnabledStateSetter.Invoke(pnlProgress, ResourceReader.ReadInt32(77924) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Same dialog and error flow as the spreadsheet export, but the grid is printed through a
    ''' PrintableComponentLink and saved as PDF.
    ''' </summary>
    Private Sub ExportPrintableToPdf(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim SaveFD As SaveFileDialog
        Dim Rpt As PrintableComponentLink
        Dim PrintSys As PrintingSystem

        If ViewRowCountReader.Invoke(gridViewInvMain) <> ResourceReader.ReadInt32(77928) Then
            ' Unlike the spreadsheet export, the panel state is set before the Try block.
            EnabledStateSetter.Invoke(pnlProgress, ResourceReader.ReadInt32(77932) <> 0)
            Try
            SaveFD = SaveFileDialogFactory.Execute()

            FileDialogFilterSetter.Invoke(SaveFD, StringTable2.GetString(33925))
            FileDialogTitleSetter.Invoke(SaveFD, StringTable2.GetString(33968))
            DefaultExtensionSetter.Invoke(SaveFD, StringTable2.GetString(34003))
            DialogFileNameSetter.Invoke(SaveFD, StringDateHelpers.NormalizeText(StartupPathGetter.Invoke()))
            RestoreDirectorySetter.Invoke(SaveFD, ResourceReader.ReadInt32(77936) <> 0)

            If CInt(DialogShower.Invoke(SaveFD)) = ResourceReader.ReadInt32(77940) Then
                ' The print option is set on the view before the link is built, so the document
                ' below reflects it.
                PrintAutoWidthSetter.Invoke(PrintOptionsReader.Invoke(gridViewInvMain), ResourceReader.ReadInt32(77944) <> 0)

                PrintSys = PrintingSystemFactory.Execute()
                ' The link is created on this PrintingSystem and exports through it; both are
                ' disposed in the Finally block.
                Rpt = PrintLinkFactory.Execute(PrintSys)
                Try
                PrintLinkComponentSetter.Invoke(Rpt, gridInvMain)

                ' The document must be created from the grid before PdfExporter can write any
                ' pages.
                PrintLinkDocumentCreator.Invoke(Rpt)
                PdfExporter.Invoke(PrintingSystemReader.Invoke(Rpt), FileDialogFileNameReader.Invoke(SaveFD))

                Using Processrun As System.Diagnostics.Process = ProcessStarter.Execute(FileDialogFileNameReader.Invoke(SaveFD))
                End Using
                Finally
                    ' Runs after the file has been launched, or after a failure in export, freeing
                    ' the link and its printing system either way.
                    Rpt.Dispose()
                    PrintSys.Dispose()
                End Try
            End If

            Catch ex As Exception
                MessageBoxShower.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(77916), MessageBoxButtons), CType(ResourceReader.ReadInt32(77920), MessageBoxIcon))
            End Try

            EnabledStateSetter.Invoke(pnlProgress, ResourceReader.ReadInt32(77948) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Like the filter handler, but it binds a table built with AppFlags.CurrentFlag, groups by one
    ''' column and adds two summary items.
    ''' </summary>
    Private Sub InitializeInvoiceSummaries(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchNumber.Click
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.SummaryDialog)

        If If(DatabaseModule.IsInitialized, 1, 0) <> ResourceReader.ReadInt32(77952) Then
            GridBinder.Invoke(gridInvMain, BuildInvoiceTable(CByte(ResourceReader.ReadInt32(77956)), AppFlags.CurrentFlag))
            ConfigureGridColumns2()
            ' The form's layout is performed before the refresh so the new columns are placed
            ' before grouping is applied.
            LayoutPerformer.Invoke(Me)
            GridRefresher.Invoke(gridViewInvMain)
            ListClearer.Invoke(GroupSummaryGetter.Invoke(gridViewInvMain))
            GroupIndexSetter.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(gridViewInvMain), StringTable2.GetString(11681)), ResourceReader.ReadInt32(77960))
            GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(gridViewInvMain), CType(ResourceReader.ReadInt32(77964), GroupFooterShowMode))

            ' No footer column is assigned to this item, unlike the second one.
            Dim SumItem As GridGroupSummaryItem = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(SumItem, StringTable2.GetString(17178))
            SummaryTypeSetter.Invoke(SumItem, CType(ResourceReader.ReadInt32(77968), SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(SumItem, StringTable2.GetString(31885))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(gridViewInvMain), SumItem)

            ' The field name and footer column share one name string, so this total appears under
            ' the column it summarizes.
            Dim Sum2 As GridGroupSummaryItem = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(Sum2, StringTable2.GetString(27584))
            SummaryTypeSetter.Invoke(Sum2, CType(ResourceReader.ReadInt32(77972), SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(Sum2, StringTable2.GetString(31930))
            GroupFooterColumnSetter.Invoke(Sum2, CypressHolder.Invoke(UnitHolder.Invoke(gridViewInvMain), StringTable2.GetString(27584)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(gridViewInvMain), Sum2)
        End If
    End Sub

End Class
