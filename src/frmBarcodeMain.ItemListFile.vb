' Exports the item grid to a comma-separated text file and imports such a file back into it. The
' save button calls WriteBarcodeFile, which writes one line per grid row. The load button prepares
' the grid, calls ImportBarcodeFile to add one row per parsed line, and then sets every row to a
' fixed height. Commas are stripped from values on export so that each cell reads back as exactly
' one field.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevComponents.DotNetBar
Partial Public Class frmBarcodeMain
   Inherits DevExpress.XtraEditors.XtraForm

   Private Sub SaveBarcodesClick(sender As Object, e As EventArgs) Handles ItemSaveText.Click
       If dgvItemsList.RowCount = 0 Then Exit Sub
       Dim SD As New SaveFileDialog
       With SD
           .Filter = "Text Files (*.txt)|*.txt"
           .Title = "Export Items List"
           .DefaultExt = "txt"
           .InitialDirectory = Trim(Application.StartupPath)
           .AddExtension = True
       End With
       ' A failed write has already shown its error inside WriteBarcodeFile, so the Catch only
       ' leaves the method and skips the success message.
       If SD.ShowDialog = Windows.Forms.DialogResult.OK Then
           Dim rs As DialogResult
           Try
               WriteBarcodeFile(SD.FileName)
           Catch
               Exit Sub
           End Try
           rs = MessageBox.Show(My.Resources.msg_FileExported)
       End If
   End Sub
   Private Sub WriteBarcodeFile(ByVal fn As String)
       'This procedure creates a text output file using StreamWriter.
       Dim sSave As System.IO.TextWriter = System.IO.File.CreateText(fn)
       Try
           For i = 0 To dgvItemsList.Rows.Count - 1
               For j = 0 To dgvItemsList.Columns.Count - 1
                   If j = dgvItemsList.Columns.Count - 1 Then
                       ' The last column gets no trailing comma. Commas inside values are removed,
                       ' so "1,200" is written as "1200" and still parses as a single field.
                       sSave.Write(Replace(CStr(dgvItemsList.Rows(i).Cells(j).Value), ",", ""))
                   Else
                       sSave.Write(Replace(CStr(dgvItemsList.Rows(i).Cells(j).Value), ",", "") & ",")
                   End If
               Next j
               ' Ends the row so that each grid row becomes one line of the file.
               sSave.WriteLine("")
           Next i

       Catch ex As Exception
           Dim rs As DialogResult
           rs = MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
           ' Rethrows after the message so that SaveBarcodesClick stops without reporting success.
           Throw
       Finally
           ' The writer is closed in the Finally block, so the file is released even when writing fails.
           sSave.Close()
       End Try
   End Sub
   Private Sub ImportBarcodeFile(ByVal fn As String)
       Dim Parser As Microsoft.VisualBasic.FileIO.TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(fn)
       Parser.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
       Parser.SetDelimiters(",") 'Create a delimiter
       ' Lines beginning with "//" are skipped by the parser rather than imported.
       Parser.CommentTokens = New String() {"//"}
       Dim ImportCount As Integer = 0
       ' Parse columns 
       While Not Parser.EndOfData
           Try
               Dim currentRow As String() = Parser.ReadFields
               Dim RowItem As New DataGridViewRow
               Dim ColumnIndex As Byte = 0
               For Each ColumnItem As String In currentRow
                   Dim cell As DataGridViewCell = New DataGridViewTextBoxCell
                   If ColumnIndex = 4 Then
                       ' The fifth field is reformatted to two decimals, e.g. "3.5" becomes
                       ' "3.50". A non-numeric value raises an exception that the handler below
                       ' reports before moving to the next line.
                       cell.Value = Format(CDbl(ColumnItem), "0.00")
                   Else
                       cell.Value = ColumnItem
                   End If
                   ' Cells are added in file order, so a row gets as many cells as its line has
                   ' fields.
                   RowItem.Cells.Add(cell)
                   ColumnIndex += 1
               Next
               Dim rowindex As Integer
               rowindex = dgvItemsList.Rows.Add(RowItem)
               ImportCount += 1
               ' When Support.AppFlags.IsQuietMode is set, the import stops right after the 50th
               ' row is added, and any later lines are never read.
               If Support.AppFlags.IsQuietMode Then
                   If ImportCount >= 50 Then
                       Dim rs As DialogResult
                       rs = MessageBox.Show("This edition can import a limited number of items only.", "Limit Reached", MessageBoxButtons.OK, MessageBoxIcon.Information)
                       Parser.Close()
                       Exit Sub
                   End If
               End If
           Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
               Dim rs As DialogResult
               rs = MessageBox.Show(ex.Message)
           Catch ex As InvalidCastException
               Dim rs As DialogResult
               rs = MessageBox.Show(ex.Message)
           End Try
       End While
       Parser.Close()
   End Sub
   Private Sub BrowseFileClick(sender As Object, e As EventArgs) Handles ItemLoadText.Click
       Dim [OF] As New OpenFileDialog
       Dim counter As Integer
       Dim row As DataGridViewRow
       With [OF]
           .Filter = "Text Files (*.txt)|*.txt"
           .Title = "Import Items List"
           .DefaultExt = "txt"
           .InitialDirectory = Trim(Application.StartupPath)
           .AddExtension = True
       End With
       If [OF].ShowDialog = System.Windows.Forms.DialogResult.OK Then
           ' The grid is set up and the ID column sized before any rows are imported.
           SetupResultsGrid()
           With dgvItemsList.Columns("ID")
               .Width = 60
           End With
           ImportBarcodeFile([OF].FileName)
           With dgvItemsList
               ' RowTemplate only affects rows created later, so the loop below also sets the rows
               ' that were just imported to 30 pixels.
               .RowTemplate.MinimumHeight = 30
               .RowTemplate.Height = 30
               .ColumnHeadersHeight = 30
           End With
           For counter = 0 To dgvItemsList.Rows.Count - 1
               row = dgvItemsList.Rows(counter)
               row.Height = 30
           Next
       End If
       ' Runs whether or not a file was chosen, so the navigator is bound even after a cancelled
       ' dialog.
       Me.ItemsBindingNavigator.BindingSource = Me.ItemsBindingSource
   End Sub
   Private Sub ResetClick(sender As Object, e As EventArgs) Handles btnBack2Item.Click
       ' Reconfigures auto-complete and then returns focus to the barcode box for the next entry.
       ConfigureAutoComplete()
       txtBarcode.Focus()
   End Sub

End Class
