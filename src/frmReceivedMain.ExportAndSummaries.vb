' Handles four clicks on this form: two rebuild gcDetails from BuildReceivedTable and regroup
' gvDetails with group summaries, and two write the grid to a file chosen in a SaveFileDialog and
' then open that file. Each handler compares a stored integer with either a value read from
' gvDetails or the database initialization flag, and does nothing past that point when they match.
' The export handlers set grpMain's enabled state from stored flags before and after the work.
' They catch any exception and show its message in a message box. The summary handlers clear the
' group summary list before adding items, so repeated clicks replace the summaries instead of
' stacking them.
Imports Support

Partial Public Class frmReceivedMain
    Inherits Form

    Private Sub BuildGridSummaryOnConfirm(ByVal sender As Object, ByVal e As EventArgs) Handles ApplyFilterBtn.Click
        ' The prompt is shown before the initialization check, so it appears even when the rebuild
        ' is then skipped.
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.RebuildPrompt)
        Dim summary1, summary2, summary3 As DevExpress.XtraGrid.GridGroupSummaryItem
        ' The Boolean is turned into 1 or 0 so it can be compared with the stored integer; a match
        ' skips the whole rebuild.
        Dim skip As Boolean = If(DatabaseModule.IsInitialized, 1, 0) = ResourceReader.ReadInt32(124348)
        If Not skip Then
            ' CByte throws an OverflowException if the stored value lies outside 0 to 255.
            GridBinder.Invoke(Me.gcDetails, BuildReceivedTable(CByte(ResourceReader.ReadInt32(124352))))
            InitializeColumns()
            ' This exit comes after rebinding and column setup but before the summaries are
            ' cleared, so in that case the view keeps its previous group summaries.
            skip = ViewRowCountReader.Invoke(Me.gvDetails) = ResourceReader.ReadInt32(124356)
            If skip Then
                Exit Sub
            End If
            GridRefresher.Invoke(Me.gvDetails)
            ' Clearing first matters because three items are added below on every click; without
            ' it each click would add duplicates.
            ListClearer.Invoke(GroupSummaryGetter.Invoke(Me.gvDetails))
            ShowGroupedColumnsSetter.Invoke(ViewOptionsReader.Invoke(Me.gvDetails), ResourceReader.ReadInt32(124360) <> 0)
            ' Each column is looked up by field name through CypressHolder on the view's
            ' UnitHolder. Two columns are grouped, each with a group index and flag read from the
            ' stored values.
            GroupIndexSetter.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(Me.gvDetails), StringTable2.GetString(232424)), ResourceReader.ReadInt32(124364))
            ReceiptPrinter2.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(Me.gvDetails), StringTable2.GetString(232424)), ResourceReader.ReadInt32(124368) <> 0)
            GroupIndexSetter.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(Me.gvDetails), StringTable2.GetString(235996)), ResourceReader.ReadInt32(124372))
            ReceiptPrinter2.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(Me.gvDetails), StringTable2.GetString(235996)), ResourceReader.ReadInt32(124376) <> 0)

            ' Only the field name is set on this first item, unlike the two that follow, which
            ' also get a type, a display format and a footer column.
            summary1 = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(summary1, StringTable2.GetString(235996))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(Me.gvDetails), summary1)
            ' The footer mode is set on the view as a whole, so it applies to every group summary
            ' added here.
            GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(Me.gvDetails), CType(ResourceReader.ReadInt32(124380), DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode))

            summary2 = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(summary2, StringTable2.GetString(137844))
            SummaryTypeSetter.Invoke(summary2, CType(ResourceReader.ReadInt32(124384), DevExpress.Data.SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(summary2, StringTable2.GetString(139273))
            ' Tying the summary to the column with the same field name places its value under that
            ' column in the group footer.
            GroupFooterColumnSetter.Invoke(summary2, CypressHolder.Invoke(UnitHolder.Invoke(Me.gvDetails), StringTable2.GetString(137844)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(Me.gvDetails), summary2)

            summary3 = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(summary3, StringTable2.GetString(18436))
            SummaryTypeSetter.Invoke(summary3, CType(ResourceReader.ReadInt32(124388), DevExpress.Data.SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(summary3, StringTable2.GetString(139318))
            GroupFooterColumnSetter.Invoke(summary3, CypressHolder.Invoke(UnitHolder.Invoke(Me.gvDetails), StringTable2.GetString(18436)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(Me.gvDetails), summary3)
        End If
    End Sub

    Private Sub SaveAndOpenReport(ByVal sender As Object, ByVal e As EventArgs) Handles ExportExcelItem.Click
        Dim saveDialog As SaveFileDialog
        ' The whole export is skipped when the view check equals the stored value. The
        ' EnabledStateSetter calls are skipped with it.
        Dim skip As Boolean = ViewRowCountReader.Invoke(Me.gvDetails) = ResourceReader.ReadInt32(124392)
        If Not skip Then
            Try
                saveDialog = SaveFileDialogFactory.Execute()
                ' This call sits inside the Try. The matching call after the Try runs whether the
                ' export succeeds or throws, because the Catch handles every exception.
                EnabledStateSetter.Invoke(Me.grpMain, ResourceReader.ReadInt32(124396) <> 0)
                ' The comparison picks one of two filter strings for the dialog.
                skip = ViewRowCountReader.Invoke(Me.gvDetails) < ResourceReader.ReadInt32(124400)
                If skip Then
                    FileDialogFilterSetter.Invoke(saveDialog, StringTable2.GetString(33764))
                Else
                    FileDialogFilterSetter.Invoke(saveDialog, StringTable2.GetString(33835))
                End If
                FileDialogTitleSetter.Invoke(saveDialog, StringTable2.GetString(33872))
                DefaultExtensionSetter.Invoke(saveDialog, StringTable2.GetString(33909))
                ' The suggested file name is built from the application startup path passed
                ' through NormalizeText.
                DialogFileNameSetter.Invoke(saveDialog, StringDateHelpers.NormalizeText(StartupPathGetter.Invoke()))
                RestoreDirectorySetter.Invoke(saveDialog, ResourceReader.ReadInt32(124404) <> 0)
                ' The dialog result is cast to an integer and compared with a stored value; only a
                ' match goes on to write the file.
                skip = CInt(DialogShower.Invoke(saveDialog)) = ResourceReader.ReadInt32(124408)
                If skip Then
                    ' The answer to this prompt chooses which writer (GridXlsExporter or GridXlsxExporter)
                    ' exports gcDetails to the chosen path.
                    If SlotHolder106.Run(Formatter.Run(FileDialogFileNameReader.Invoke(saveDialog), ResourceReader.ReadInt32(124412)), StringTable2.GetString(33918), ResourceReader.ReadInt32(124416) <> 0) = ResourceReader.ReadInt32(124420) Then
                        GridXlsExporter.Invoke(Me.gcDetails, FileDialogFileNameReader.Invoke(saveDialog))
                    Else
                        GridXlsxExporter.Invoke(Me.gcDetails, FileDialogFileNameReader.Invoke(saveDialog))
                    End If
                    ' The Process returned for the saved file is disposed as soon as it is
                    ' obtained; nothing waits for it. A Using on Nothing simply skips disposal.
                    Using openProcess As Process = ProcessStarter.Execute(FileDialogFileNameReader.Invoke(saveDialog))
                    End Using
                End If
            Catch ex As Exception
                MessageBoxShower.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(124424), MessageBoxButtons), CType(ResourceReader.ReadInt32(124428), MessageBoxIcon))
            End Try
            EnabledStateSetter.Invoke(Me.grpMain, ResourceReader.ReadInt32(124432) <> 0)
        End If
    End Sub

    Private Sub ExportReportPreview(ByVal sender As Object, ByVal e As EventArgs) Handles PrintItem.Click
        Dim saveDialog As SaveFileDialog
        Dim printLink As DevExpress.XtraPrinting.PrintableComponentLink
        Dim printSystem As DevExpress.XtraPrinting.PrintingSystem
        Dim skip As Boolean = ViewRowCountReader.Invoke(Me.gvDetails) = ResourceReader.ReadInt32(124436)
        If Not skip Then
            ' Unlike the Excel handler, the enabled state is set here before the Try.
            EnabledStateSetter.Invoke(Me.grpMain, ResourceReader.ReadInt32(124440) <> 0)
            Try
            saveDialog = SaveFileDialogFactory.Execute()
            FileDialogFilterSetter.Invoke(saveDialog, StringTable2.GetString(33925))
            FileDialogTitleSetter.Invoke(saveDialog, StringTable2.GetString(33968))
            DefaultExtensionSetter.Invoke(saveDialog, StringTable2.GetString(34003))
            DialogFileNameSetter.Invoke(saveDialog, StringDateHelpers.NormalizeText(StartupPathGetter.Invoke()))
            RestoreDirectorySetter.Invoke(saveDialog, ResourceReader.ReadInt32(124444) <> 0)
            skip = CInt(DialogShower.Invoke(saveDialog)) = ResourceReader.ReadInt32(124448)
            If skip Then
                ' The print option is set on gvDetails before the document is created, so it
                ' affects the PDF layout.
                PrintAutoWidthSetter.Invoke(PrintOptionsReader.Invoke(Me.gvDetails), ResourceReader.ReadInt32(124452) <> 0)
                ' A new printing system and a link bound to it are made for each export and
                ' disposed right after the PDF is written, the link first.
                printSystem = PrintingSystemFactory.Execute()
                printLink = PrintLinkFactory.Execute(printSystem)
                ' gcDetails is attached to the link before PrintLinkDocumentCreator and the export call use
                ' it.
                PrintLinkComponentSetter.Invoke(printLink, Me.gcDetails)
                PrintLinkDocumentCreator.Invoke(printLink)
                ' The PDF comes from the link's own printing system, which holds the document just
                ' created from gcDetails.
                PdfExporter.Invoke(PrintingSystemReader.Invoke(printLink), FileDialogFileNameReader.Invoke(saveDialog))
                printLink.Dispose()
                printSystem.Dispose()
                Using openProcess As Process = ProcessStarter.Execute(FileDialogFileNameReader.Invoke(saveDialog))
                End Using
            End If
            Catch ex As Exception
                ' Uses the same caption, buttons and icon values as the Excel handler's error box.
                MessageBoxShower.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(124424), MessageBoxButtons), CType(ResourceReader.ReadInt32(124428), MessageBoxIcon))
            End Try
            EnabledStateSetter.Invoke(Me.grpMain, ResourceReader.ReadInt32(124456) <> 0)
        End If
    End Sub

    Private Sub AddReceivedGroupSummaries(ByVal sender As Object, ByVal e As EventArgs) Handles ApplyFilterItem.Click
        ' This differs from the handler above: the table is built with AppFlags.CurrentMode,
        ' layout is performed again, there is no early exit after binding, and only one column is
        ' grouped.
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.SummaryPrompt)
        If Not (If(DatabaseModule.IsInitialized, 1, 0) = ResourceReader.ReadInt32(124460)) Then
            GridBinder.Invoke(Me.gcDetails, BuildReceivedTable(CByte(ResourceReader.ReadInt32(124464)), AppFlags.CurrentMode))
            ConfigureGridColumns2()
            LayoutPerformer.Invoke(Me)
            GridRefresher.Invoke(Me.gvDetails)
            ListClearer.Invoke(GroupSummaryGetter.Invoke(Me.gvDetails))
            GroupIndexSetter.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(Me.gvDetails), StringTable2.GetString(11681)), ResourceReader.ReadInt32(124468))
            GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(Me.gvDetails), CType(ResourceReader.ReadInt32(124472), DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode))

            ' This first summary is not tied to a footer column, so it is not placed under any
            ' particular column.
            Dim gridsum1 As DevExpress.XtraGrid.GridGroupSummaryItem = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(gridsum1, StringTable2.GetString(235996))
            SummaryTypeSetter.Invoke(gridsum1, CType(ResourceReader.ReadInt32(124476), DevExpress.Data.SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(gridsum1, StringTable2.GetString(31885))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(Me.gvDetails), gridsum1)

            ' The second summary uses the same field name for its footer column, so its value
            ' shows under that column in the group footer.
            Dim gridsum2 As DevExpress.XtraGrid.GridGroupSummaryItem = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(gridsum2, StringTable2.GetString(27584))
            SummaryTypeSetter.Invoke(gridsum2, CType(ResourceReader.ReadInt32(124480), DevExpress.Data.SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(gridsum2, StringTable2.GetString(31930))
            GroupFooterColumnSetter.Invoke(gridsum2, CypressHolder.Invoke(UnitHolder.Invoke(Me.gvDetails), StringTable2.GetString(27584)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(Me.gvDetails), gridsum2)
        End If
    End Sub

End Class
