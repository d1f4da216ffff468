' Three click handlers of the quotation form act on the grid of quotations: one deletes the
' focused quotation from the database and the grid after the user confirms, one writes the grid to
' a spreadsheet file, and one renders it to a PDF file. Message texts, captions, SQL text, file
' filters and dialog options all come from Support.StringTable2 and Support.ConstantTable by
' numeric key, so those tables decide which statements run and which button counts as
' confirmation. Both export handlers change mainToolbar.Enabled while they work, set it again
' afterwards, and open the written file through Process.Start. Deletion depends on the shared
' _database.RunSQL reporting success for its first statement.
Imports Support
Imports BelriRia.AllClasses
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid

Partial Public Class frmQuotationMain
    Inherits System.Windows.Forms.Form

    Private Sub DeleteQuotation(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem6.Click
        Dim quotationNo As Long
        Dim quotationText As String
        Dim answer As Byte
        Dim sql As String
        ' The row count becomes a 1 or 0 flag by comparing it with one table value, and that flag
        ' must differ from a second table value for anything to happen. For example, if the flag
        ' is 1 and the second value is also 1, the handler does nothing.
        If If(quotationGridView.RowCount > Support.ConstantTable.ReadInt32(106960), 1, 0) <> Support.ConstantTable.ReadInt32(106964) Then
            ' In quiet mode only a message box is shown, and no cell is read and no SQL runs.
            If Support.AppFlags.IsQuietMode Then
                MessageBox.Show(Support.StringTable2.GetString(31967), Support.StringTable2.GetString(9311), CType(Support.ConstantTable.ReadInt32(106968), MessageBoxButtons), CType(Support.ConstantTable.ReadInt32(106972), MessageBoxIcon))
            Else
                Try
                    ' A null cell makes ToString throw, and the Catch below then ends
                    ' the handler by showing the error message.
                    quotationNo = CLng(quotationGridView.GetRowCellValue(quotationGridView.FocusedRowHandle, quotationGridView.Columns(Support.StringTable2.GetString(205762))).ToString())
                    quotationText = quotationGridView.GetRowCellValue(quotationGridView.FocusedRowHandle, quotationGridView.Columns(Support.StringTable2.GetString(121696))).ToString()
                    ' Reaching this line means the number converted. If it equals the table value,
                    ' the handler leaves before asking the user.
                    If quotationNo = Support.ConstantTable.ReadInt32(106976) Then
                        Exit Sub
                    End If
                    quotationGrid.Focus()
                    ' The prompt is a table string followed by the quotation's text cell. The
                    ' DialogResult is narrowed to Byte and compared with a table value, so which
                    ' button confirms is set by that value.
                    answer = CByte(MessageBox.Show(Support.StringTable2.GetString(227936) & quotationText, Support.StringTable2.GetString(32208), CType(Support.ConstantTable.ReadInt32(106980), MessageBoxButtons), CType(Support.ConstantTable.ReadInt32(106984), MessageBoxIcon), CType(Support.ConstantTable.ReadInt32(106988), MessageBoxDefaultButton)))
                    If answer = Support.ConstantTable.ReadInt32(106992) Then
                        ' Each statement is a table string with the quotation number appended as
                        ' text, so quotation 42 gives that string followed by "42". The second
                        ' statement runs only when the first returns True, and its result is
                        ' ignored.
                        sql = Support.StringTable2.GetString(228037) & CStr(quotationNo)
                        If _database.RunSQL(sql) Then
                            sql = Support.StringTable2.GetString(219809) & CStr(quotationNo)
                            _database.RunSQL(sql)
                            ' My.Forms.frmMessage is stored on the active document and shown
                            ' modally, so the grid row is removed only after that form closes.
                            Support.ReportContext.ActiveDocument.MessageForm = My.Forms.frmMessage
                            Support.ReportContext.ActiveDocument.MessageForm.ShowDialog()
                        ' This runs only when the first statement succeeded, so the grid
                        ' row is kept otherwise.
                        quotationGridView.DeleteRow(quotationGridView.FocusedRowHandle)
                        ' The count label is rebuilt from the new row count, and statusLabel is
                        ' then placed a table-set gap to the right of totalLabel, so a longer
                        ' count text moves it further right.
                        totalLabel.Text = Support.StringTable2.GetString(29531) & CStr(quotationGridView.RowCount) & Support.StringTable2.GetString(29550)
                        statusLabel.Left = totalLabel.Left + totalLabel.Width + Support.ConstantTable.ReadInt32(106996)
                        End If
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message, Support.StringTable2.GetString(3688), CType(Support.ConstantTable.ReadInt32(107032), MessageBoxButtons), CType(Support.ConstantTable.ReadInt32(107036), MessageBoxIcon))
                End Try
            End If
        End If
    End Sub

    Private Sub SaveQuotationToFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemExportXLS.Click
        Dim saveDialog As SaveFileDialog
        ' The handler returns before the dialog is created, so the toolbar is left untouched when
        ' this test matches.
        If quotationGridView.RowCount = Support.ConstantTable.ReadInt32(107000) Then
            Exit Sub
        End If
        saveDialog = New SaveFileDialog()
        ' The Catch below swallows exceptions, so the assignment after the Try block runs whether
        ' the export succeeds or fails.
        mainToolbar.Enabled = Support.ConstantTable.ReadInt32(107004) <> 0
        Try
            With saveDialog
                ' The filter string depends on how the row count compares with a table value, so
                ' larger grids can be offered different file types.
                If quotationGridView.RowCount < Support.ConstantTable.ReadInt32(107008) Then
                    .Filter = Support.StringTable2.GetString(33764)
                Else
                    .Filter = Support.StringTable2.GetString(33835)
                End If
                .Title = Support.StringTable2.GetString(33872)
                .FileName = Support.StringTable2.GetString(33909)
                .InitialDirectory = Support.StringDateHelpers.NormalizeText(Application.StartupPath)
                .RestoreDirectory = Support.ConstantTable.ReadInt32(107012) <> 0
            End With
            If saveDialog.ShowDialog() = CType(Support.ConstantTable.ReadInt32(107016), DialogResult) Then
                ' The rightmost characters of the chosen name are compared with a table string. A
                ' match writes with ExportToXls, and any other name is written with ExportToXlsx.
                If Strings.Right(saveDialog.FileName, Support.ConstantTable.ReadInt32(107020)) = Support.StringTable2.GetString(33918) Then
                    quotationGrid.ExportToXls(saveDialog.FileName)
                Else
                    quotationGrid.ExportToXlsx(saveDialog.FileName)
                End If
                ' Process.Start opens the saved file with its associated program, and Using
                ' disposes the returned Process object.
                Using Process.Start(saveDialog.FileName)
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Support.StringTable2.GetString(3688), CType(Support.ConstantTable.ReadInt32(107032), MessageBoxButtons), CType(Support.ConstantTable.ReadInt32(107036), MessageBoxIcon))
        End Try
        mainToolbar.Enabled = Support.ConstantTable.ReadInt32(107040) <> 0
    End Sub

    ''' <summary>
    ''' Exports the grid as PDF and opens it. The closing toolbar assignment runs even when an
    ''' exception is raised.
    ''' </summary>
    Private Sub PrintQuotation(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem37.Click
        Dim saveDialog As SaveFileDialog
        Dim printLink As DevExpress.XtraPrinting.PrintableComponentLink
        Dim printSystem As DevExpress.XtraPrinting.PrintingSystem
        If quotationGridView.RowCount = Support.ConstantTable.ReadInt32(107044) Then
            Exit Sub
        End If
        mainToolbar.Enabled = Support.ConstantTable.ReadInt32(107048) <> 0
        Try
        saveDialog = New SaveFileDialog()
        With saveDialog
            .Filter = Support.StringTable2.GetString(33925)
            .Title = Support.StringTable2.GetString(33968)
            .FileName = Support.StringTable2.GetString(34003)
            .InitialDirectory = Support.StringDateHelpers.NormalizeText(Application.StartupPath)
            .RestoreDirectory = Support.ConstantTable.ReadInt32(107052) <> 0
        End With
        If saveDialog.ShowDialog() = CType(Support.ConstantTable.ReadInt32(107056), DialogResult) Then
            ' AutoWidth is set before CreateDocument so that the PDF layout uses it, and it stays
            ' set on the view after this handler ends.
            quotationGridView.OptionsPrint.AutoWidth = Support.ConstantTable.ReadInt32(107060) <> 0
            printSystem = New DevExpress.XtraPrinting.PrintingSystem()
            printLink = New DevExpress.XtraPrinting.PrintableComponentLink(printSystem)
            ' The inner Finally disposes the link and the printing system even if the export or
            ' Process.Start throws.
            Try
            printLink.Component = quotationGrid
            printLink.CreateDocument()
            printLink.PrintingSystem.ExportToPdf(saveDialog.FileName)
            Using Process.Start(saveDialog.FileName)
            End Using
            Finally
                printLink.Dispose()
                printSystem.Dispose()
            End Try
        End If
        Finally
        ' There is no Catch here, so an exception still reaches the caller after the toolbar is
        ' set, unlike the spreadsheet export, which shows it in a message box.
        mainToolbar.Enabled = Support.ConstantTable.ReadInt32(107064) <> 0
        End Try
    End Sub
End Class
