' Exports the product grid to PDF or Excel, copies a chosen picture into the image folder, and
' handles keys, grid double-clicks and the New button on the product form. Both exports follow one
' path: skip an empty grid, disable bbtnCategory, ask for a file name, render GrdTransaction
' through DevExpress, open the result with its default program, then re-enable the button.
' ResolveFilePath and ClearForm share _currentPicturePath, which ClearForm resets along with
' _pendingFilePath and _imageStream for a new record.
Imports BelriRia.clsCommon
Imports BelriRia.clsConstants
Imports DevExpress.XtraGrid.Views.Grid
Imports Support
Imports System.IO

Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Enum & Declarations"

#End Region

#Region "Function & Method"

#Region "checks the file name"
    ''' <summary>
    ''' checks the file name
    ''' </summary>
    ''' <returns></returns>
    Private Function ResolveFilePath() As String
        ' The file name is the last segment after splitting on the separator, e.g. "C:\pics\a.jpg"
        ' gives "a.jpg", which is returned even when no copy happens.
        Dim StrName() As String = Split(_currentPicturePath, Path.DirectorySeparatorChar)
        Dim strFilename As String = StrName(UBound(StrName))
        Try
            If (Common.IsFileExist(_currentPicturePath)) Then
                ' The comparison ignores case, so a picture already inside _imagePath is not
                ' copied onto itself; an existing file of the same name there is also left alone.
                If (Path.Combine(_imagePath, strFilename).ToLower() = _currentPicturePath.ToLower()) = False Then
                    If Common.IsFileExist(Path.Combine(_imagePath, strFilename)) = False Then
                        File.Copy(_currentPicturePath, Path.Combine(_imagePath, strFilename), True)
                    End If
                End If
            End If
            ' Reached only when no exception occurs, so a failed copy keeps the old path while
            ' still returning the file name.
            _currentPicturePath = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return strFilename
    End Function
#End Region

#Region "Export pdf button click"
    ''' <summary>
    ''' Export pdf button click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ExportToPdf(sender As Object, e As EventArgs) Handles itemExport.Click
        If GrdVwTransaction.RowCount = 0 Then

        Else

            ' bbtnCategory stays disabled for the whole export and the Finally block restores it,
            ' but with no Catch any export error still propagates to the caller.
            bbtnCategory.Enabled = False
            Try

            Dim SaveFileDialog1 As New SaveFileDialog()
            With SaveFileDialog1
                .Filter = "Pdf Documents|*.pdf|All Files|*.*"
                .Title = "Export To Pdf"
                .DefaultExt = "pdf"
                .InitialDirectory = StringDateHelpers.NormalizeText(Application.StartupPath)
                .RestoreDirectory = True
            End With
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Print styles are switched on before the link renders the grid, so the PDF takes
                ' the grid's print appearance.
                GrdVwTransaction.OptionsPrint.UsePrintStyles = True
                Using ps As DevExpress.XtraPrinting.PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem()
                    Using printTool = New DevExpress.XtraPrinting.PrintableComponentLink(ps)
                        printTool.Component = GrdTransaction
                        printTool.CreateDocument()
                        printTool.PrintingSystem.ExportToPdf(SaveFileDialog1.FileName)
                    End Using
                End Using

                ' Process.Start opens the PDF with its associated program; the Using only disposes
                ' the Process handle, not the viewer.
                Using pro As System.Diagnostics.Process = Process.Start(SaveFileDialog1.FileName)
                End Using
            End If
            Finally
                bbtnCategory.Enabled = True
            End Try
        End If
    End Sub
#End Region

#Region "Export excel button click"
    ''' <summary>
    ''' Export excel button click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ExportToExcel(sender As Object, e As EventArgs) Handles itemExportXLS.Click
        If GrdVwTransaction.RowCount = 0 Then

        Else

            bbtnCategory.Enabled = False
            Dim SaveFileDialog1 As New SaveFileDialog()
            Try
                With SaveFileDialog1
                    ' The .xls format holds at most 65,536 rows, so 70,000 rows offers only the
                    ' .xlsx filter while 500 rows offers .xls.
                    If GrdVwTransaction.RowCount < 65536 Then
                        .Filter = "xls Documents|*.xls|All Files|*.*"
                    Else
                        .Filter = "xlsx Documents|*.xlsx|All Files|*.*"
                    End If
                    .Title = "Export To Excel"
                    .InitialDirectory = StringDateHelpers.NormalizeText(Application.StartupPath)
                    .RestoreDirectory = True
                End With
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Auto width is turned off so exported columns keep their on-screen widths
                    ' instead of being squeezed to a page width.
                    CType(GrdTransaction.MainView, GridView).OptionsPrint.AutoWidth = False
                    ' The test is case-sensitive on the last three characters, so "report.XLS" or
                    ' any other name takes the xlsx branch.
                    If Strings.Right(SaveFileDialog1.FileName, 3) = "xls" Then
                        Dim options = New DevExpress.XtraPrinting.XlsExportOptionsEx()
                        options.ExportType = DevExpress.Export.ExportType.WYSIWYG

                        ' Export the report to a Microsoft Excel 2003 document.
                        GrdTransaction.ExportToXls(SaveFileDialog1.FileName, options)
                    Else
                        Dim xlsxOptions = New DevExpress.XtraPrinting.XlsxExportOptionsEx()
                        xlsxOptions.ExportType = DevExpress.Export.ExportType.WYSIWYG

                        ' Export the report to a Microsoft Excel 2007 document.
                        GrdTransaction.ExportToXlsx(SaveFileDialog1.FileName, xlsxOptions)
                    End If

                    Using pro As System.Diagnostics.Process = Process.Start(SaveFileDialog1.FileName)
                    End Using
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, CommonExceptionCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' Re-enabled after the Try, so the button returns even when an export error was shown
            ' in the message box.
            bbtnCategory.Enabled = True
        End If
    End Sub
#End Region

#Region "Key Event"
    ''' <summary>
    ''' key event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub HandleKeyDown2(sender As Object, e As KeyEventArgs)
        ' Enter is swallowed and replaced with Tab, moving focus to the next control in tab order.
        If (e.KeyCode = Keys.Enter) Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FilterKeyPress(sender As Object, e As KeyPressEventArgs)
        ' The key press is cancelled whenever StringDateHelpers.IsWeekendDay returns True for the
        ' character code.
        e.Handled = StringDateHelpers.IsWeekendDay(AscW(e.KeyChar))
    End Sub

    Private Sub FilterKeyPressDigits(sender As Object, e As KeyPressEventArgs)
        ' Code 13 is the Enter key; it is consumed and turned into a Tab before the character
        ' filter runs.
        If AscW(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(AscW(e.KeyChar))
        End If
    End Sub

    ''' <summary>
    ''' Same behaviour as FilterKeyPressDigits: Enter becomes Tab, other characters pass through the
    ''' same filter.
    ''' </summary>
    Private Sub BlockKeyPressDigits(sender As Object, e As KeyPressEventArgs)
        If AscW(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(AscW(e.KeyChar))
        End If
    End Sub
#End Region

#End Region

#Region "Control event"

    Private Sub HandleNoOpEventOne(sender As Object, e As EventArgs)
    End Sub

    Private Sub ToggleBarcodeColumn(sender As Object, e As EventArgs) Handles ChkShowBarcode.CheckedChanged
        ' With no rows the column visibility is left unchanged, so the checkbox can differ from
        ' the grid until it is toggled again.
        If GrdVwTransaction.RowCount = 0 Then

        Else
            If ChkShowBarcode.Checked Then
                GrdVwTransaction.Columns("Barcode").Visible = True
            Else
                GrdVwTransaction.Columns("Barcode").Visible = False
            End If
        End If
    End Sub

    Private Sub HandleNoOpEventTwo(sender As Object, e As EventArgs)
    End Sub

    Private Sub LoadSelectedItem(sender As Object, e As EventArgs) Handles GrdVwTransaction.DoubleClick
        ' Checks the focused view, which may be a detail view, while the value below is read from
        ' GrdVwTransaction.
        If TryCast(GrdTransaction.FocusedView, GridView).RowCount = 0 Then

        Else
            ' Takes the first selected row's ProductCode and hands it out through
            ' DatabaseModule.UserName before closing the form.
            DatabaseModule.UserName = CStr(GrdVwTransaction.GetRowCellValue(GrdVwTransaction.GetSelectedRows()(0), "ProductCode"))
            Me.Close()
        End If
    End Sub

#Region "BBtnNew_Click"
    ''' <summary>
    ''' New Button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ClearForm(sender As Object, e As EventArgs) Handles bbtnNew.Click
        ' In quiet mode more than 50 products in tblProduct stops a new record before any field is
        ' cleared.
        If AppFlags.IsQuietMode Then
            DatabaseModule.SqlText = "SELECT COUNT(*) FROM tblProduct"
            If _database.GetRecordCount(DatabaseModule.SqlText) > 50 Then
                Dim result As DialogResult = MessageBox.Show("You have reached the maximum number of items allowed in this version.", "Limit Reached", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        End If

        ' Editing mode is set first so the controls enabled next belong to a new record.
        Me._isEditing = True

        SetControlsEnabled(True)

        txtProductCode.Text = ""
        txtProductCode.Tag = ""
        TxtProductBarcode.Enabled = True
        TxtProductBarcode.ReadOnly = False

        _pendingFilePath = ""
        _currentPicturePath = ""
        ' The picture stream is closed before ClearPicture runs, and both picture paths are reset
        ' so ResolveFilePath starts with nothing to copy.
        _imageStream.Close()
        Me.ClearPicture(sender, e)
        txtProductCode.Focus()
        ' Delete is disabled because a new, unsaved product has nothing to delete.
        bbtnDelete.Enabled = False
    End Sub
#End Region

#End Region

End Class
