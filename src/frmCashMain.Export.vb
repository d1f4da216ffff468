' Exports the report grid shown in RepViewer to a spreadsheet or PDF file picked in a save dialog,
' then opens that file with its default program. Toolbar buttons also move the focused row of
' GrdList. Both export handlers first return early when the grid's row count equals a stored
' integer. They then disable btnSaveSXLS for the duration of the work and report any exception in
' an error box.
Imports Support

Partial Public Class frmCashMain
    Inherits Form

#Region "Common Button Functions"

    ''' <summary>
    ''' The save dialog's Filter, Title and DefaultExt come from the string table, and the suggested
    ''' file name is built from the current date string.
    ''' </summary>
    Private Sub ExportAndOpenDocument(sender As Object, e As EventArgs) Handles itemExportXLS.Click
        If RepGridView.RowCount = ResourceReader.ReadInt32(16128) Then
            Exit Sub
        End If

        Dim saveXLS As New SaveFileDialog

        btnSaveSXLS.Enabled = False

        Try
            With saveXLS
                ' The filter offered depends on whether the grid's row count is below a threshold
                ' read from resources.
                If RepGridView.RowCount < ResourceReader.ReadInt32(16136) Then
                    .Filter = StringTable2.GetString(33764)
                Else
                    .Filter = StringTable2.GetString(33835)
                End If
                .Title = StringTable2.GetString(33872)
                .DefaultExt = StringTable2.GetString(33909)
                .FileName = StringDateHelpers.NormalizeText(DateString)
                .RestoreDirectory = True
            End With

            Select Case saveXLS.ShowDialog
                Case DialogResult.OK
                    ' The format follows from the chosen name: trailing characters, counted by a
                    ' resource value, equal to the stored extension string give ExportToXls;
                    ' anything else gives ExportToXlsx.
                    If Strings.Right(saveXLS.FileName, ResourceReader.ReadInt32(16148)) = StringTable2.GetString(33918) Then
                        RepViewer.ExportToXls(saveXLS.FileName)
                    Else
                        RepViewer.ExportToXlsx(saveXLS.FileName)
                    End If

                    ' Using releases the returned Process object at once, while the opened program
                    ' keeps running.
                    Using Process.Start(saveXLS.FileName)
                    End Using
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.ToString, StringTable2.GetString(3688), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' This sits outside the Try, so the button comes back on after success, failure or a
        ' cancelled dialog.
        btnSaveSXLS.Enabled = True
    End Sub

    Private Sub ExportPrintableAndOpen(sender As Object, e As EventArgs) Handles itemPrint.Click, btnPrint.Click
        If RepGridView.RowCount = ResourceReader.ReadInt32(16172) Then
            Exit Sub
        End If

        btnSaveSXLS.Enabled = False

        Dim savePDF As New SaveFileDialog

        With savePDF
            .Filter = StringTable2.GetString(33925)
            .Title = StringTable2.GetString(33968)
            .DefaultExt = StringTable2.GetString(34003)
            .FileName = StringDateHelpers.NormalizeText(DateString)
            .RestoreDirectory = True
        End With

        Select Case savePDF.ShowDialog
            Case DialogResult.OK

                ' A nonzero resource value turns AutoWidth on; zero turns it off.
                RepGridView.OptionsPrint.AutoWidth = ResourceReader.ReadInt32(16188) <> 0

                Dim prtsys As New DevExpress.XtraPrinting.PrintingSystem
                Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(prtsys)

                Try
                    link.Component = RepViewer

                    ' The document must be generated before ExportToPdf, which writes the
                    ' generated pages.
                    link.CreateDocument()
                    link.PrintingSystemBase.ExportToPdf(savePDF.FileName)

                    Using Process.Start(savePDF.FileName)
                    End Using
                Catch ex As Exception
                    MessageBox.Show(ex.ToString, StringTable2.GetString(3688), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Finally frees the link and its printing system even when the export throws.
                    link.Dispose()
                    prtsys.Dispose()
                End Try
        End Select

        btnSaveSXLS.Enabled = True
    End Sub

    ''' <summary>The tool bar's first, previous, next and last buttons move the list's focused row.</summary>
    Private Sub MoveRecord(sender As Object, e As EventArgs) Handles btnFirst.Click, btnPrevious.Click, btnNext.Click, btnLast.Click
        If sender Is btnFirst Then
            GrdList.MoveFirst()
        ElseIf sender Is btnPrevious Then
            GrdList.MovePrev()
        ElseIf sender Is btnNext Then
            GrdList.MoveNext()
        Else
            ' Any other sender, including btnLast, sets the focused row handle to RowCount - 1;
            ' with 10 rows that is 9.
            GrdList.FocusedRowHandle = GrdList.RowCount - 1
        End If
    End Sub

    Private Sub DoNothing(sender As Object, e As EventArgs)

    End Sub

#End Region

End Class
