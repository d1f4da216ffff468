' Exports the customer grid gcCUFM, shown through grvCUFM, to an Excel or PDF file and opens the
' saved file with its associated program, and adds grouped count summaries to the grid. Both
' export paths hide picSearchCUFM while they run and show it again afterwards. A set of key
' handlers each intercepts one key; any other key is passed by its character code to
' StringDateHelpers.IsWeekendDay, whose result decides whether the key is swallowed. The row-pick
' handler stores the selected row's CUFM_CODE in DatabaseModule.UserName and closes the form.
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports Support

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the view footer and keeps group footers visible, adds a count of CUFM_CODE both as the
    ''' column summary and as a group summary, then swaps the menu items. Hiding mnuGroup means the
    ''' menu cannot add a second, duplicate group summary.
    ''' </summary>
    Public Sub GroupAllData() Handles mnuGroup.Click
        grvCUFM.RefreshData()
        grvCUFM.OptionsView.ShowFooter = True
        grvCUFM.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
        Dim colCustomer As New GridColumn
        colCustomer = grvCUFM.Columns("CUFM_CODE")
        colCustomer.SummaryItem.SummaryType = SummaryItemType.Count
        colCustomer.SummaryItem.DisplayFormat = "จำนวน {0:#,###}"
        grvCUFM.GroupSummary.Add(SummaryItemType.Count, "CUFM_CODE")
        mnuGroup.Visible = False
        mnuUnGroup.Visible = True
    End Sub
    '----------------------------------------------------------------------------------------------------
    Private Sub SaveReportAndOpen(sender As Object, e As EventArgs) Handles itemExportXLS.Click
        ' An empty grid does nothing, so no dialog appears and no file is written.
        If grvCUFM.RowCount = 0 Then
        Else
            Dim dlgSave As New SaveFileDialog
            picSearchCUFM.Visible = False
            Try
                With dlgSave
                    ' The legacy .xls format holds at most 65,536 rows, so larger grids are
                    ' offered only .xlsx; for example, 70,000 rows leaves a single filter entry.
                    If grvCUFM.RowCount < 65536 Then
                        .Filter = "Excel (2016) (*.xlsx)|*.xlsx|Excel (2003) (*.xls)|*.xls"
                    Else
                        .Filter = "Excel (2016) (*.xlsx)|*.xlsx"
                    End If
                    .Title = ""
                    .DefaultExt = ""
                    ' The suggested file name is built from the current system date string.
                    .FileName = StringDateHelpers.NormalizeText(DateString)
                    .AddExtension = True
                End With
                If dlgSave.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    ' The last four characters of the chosen name decide between the legacy Xls
                    ' exporter and the Xlsx exporter.
                    If String.Compare(Strings.Right(dlgSave.FileName, 4), "", True) = 0 Then
                        gcCUFM.ExportToXls(dlgSave.FileName)
                    Else
                        gcCUFM.ExportToXlsx(dlgSave.FileName)
                    End If
                    ' Launches the saved file; the Using block only releases the Process object,
                    ' not the program that opened the file.
                    Using App As Process = Process.Start(dlgSave.FileName)
                    End Using
                End If
            Catch ex As Exception
                ' Any failure in the dialog, the export or the launch is reported here, and
                ' execution continues to the next line, so the picture is shown again.
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
            picSearchCUFM.Visible = True
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------
    Private Sub ExportPrintableReport(sender As Object, e As EventArgs) Handles itemPrint.Click
        If grvCUFM.RowCount = 0 Then
        Else
            picSearchCUFM.Visible = False
            Try
                Using dlgSave As New SaveFileDialog
                    With dlgSave
                        .Filter = "PDF (*.pdf)|*.pdf"
                        .Title = ""
                        .DefaultExt = ""
                        .FileName = StringDateHelpers.NormalizeText(DateString)
                        .AddExtension = True
                    End With
                    If dlgSave.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        ' Turning AutoWidth off keeps the grid's own column widths instead of
                        ' shrinking them to the page width; the setting stays off after the
                        ' export.
                        grvCUFM.OptionsPrint.AutoWidth = False
                        ' The printing system and link render gcCUFM into a document in memory,
                        ' export it to PDF, and are disposed after the file is launched.
                        Using dlgSet As New PrintingSystem
                            Using CpLink As New PrintableComponentLink(dlgSet)
                                CpLink.Component = gcCUFM
                                CpLink.CreateDocument()
                                CpLink.PrintingSystem.ExportToPdf(dlgSave.FileName)
                                Using App As Process = Process.Start(dlgSave.FileName)
                                End Using
                            End Using
                        End Using
                    End If
                End Using
            Finally
                ' Unlike the Excel export, errors are not caught here; Finally only restores the
                ' picture before the exception propagates.
                picSearchCUFM.Visible = True
            End Try
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------
    Private Sub HandleReturnKeyPress(sender As Object, e As KeyPressEventArgs)
        ' Code 13 is Enter; the other KeyPress handlers below follow the same pattern, using Tab
        ' (9), Escape (27), space (32) and backspace (8).
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("")
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub HandleTabKeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 9 Then
            e.Handled = True
            SendKeys.Send("")
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub HandleEscapeKeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 27 Then
            e.Handled = True
            SendKeys.Send("")
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub HandleSpaceKeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 32 Then
            e.Handled = True
            SendKeys.Send("")
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub HandleDeleteKeyDown(sender As Object, e As KeyEventArgs)
        ' Setting SuppressKeyPress in KeyDown also stops the KeyPress event for this key.
        If e.KeyCode = Keys.Delete Then
            e.SuppressKeyPress = True
            SendKeys.Send("")
        End If
    End Sub

    Private Sub HandleInsertKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Insert Then
            e.SuppressKeyPress = True
            SendKeys.Send("")
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------
    Private Sub ApplyCurrentRowSelection(sender As Object, e As EventArgs) Handles cmdLastSearch.Click
        If TryCast(gcCUFM.MainView, GridView).RowCount = 0 Then
        Else
            ' The first selected row's CUFM_CODE is left in DatabaseModule.UserName as the form
            ' closes.
            DatabaseModule.UserName = CStr(grvCUFM.GetRowCellValue(grvCUFM.GetSelectedRows()(0), "CUFM_CODE"))
            Me.Close()
        End If
    End Sub

    Private Sub HandleBackspaceKeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 8 Then
            e.Handled = True
            SendKeys.Send("")
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub NoOpEventHandler(sender As Object, e As EventArgs)
    End Sub

End Class
