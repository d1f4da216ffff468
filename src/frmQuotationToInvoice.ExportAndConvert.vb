' Handles the buttons and date fields of the quotation form. The print button saves
' gridMaterielInfo to an Excel file and opens it, using the older format only when GridView9 has
' fewer rows. The add button reads the total and number from the first selected row of GridView9
' and asks for confirmation. On Yes it sets three DatabaseModule flags, calls OpenInvoiceDetail
' and closes this form. The two date pickers turn Enter into a Tab so focus moves on.
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmQuotationToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ExportInvoiceFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim objdlgsave As SaveFileDialog
        If GridView9.RowCount = 0 Then
        Else
            objdlgsave = New SaveFileDialog()
            With objdlgsave
                ' 65536 is the row limit of an .xls sheet, so at 65536 rows or more only the .xlsx
                ' filter is offered.
                If GridView9.RowCount < 65536 Then
                    .Filter = "Excel 97-2003 Workbook (*.xls)|*.xls"
                Else
                    .Filter = "Excel Workbook (*.xlsx)|*.xlsx"
                End If
                .Title = "Invoice Report"
                .FileName = "InvoiceList"
                .InitialDirectory = Trim(CurDir())
                .RestoreDirectory = True
            End With
            If objdlgsave.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The last four characters are compared without case, so "Invoice.XLS" goes to
                ' ExportToXls while "Invoice.xlsx" ends in "xlsx" and goes to ExportToXlsx.
                If String.Compare(Strings.Right(objdlgsave.FileName, 4), ".xls", True) = 0 Then
                    Call gridMaterielInfo.ExportToXls(objdlgsave.FileName)
                Else
                    Call gridMaterielInfo.ExportToXlsx(objdlgsave.FileName)
                End If
                ' Opens the saved file with the program the system associates with its extension.
                Using System.Diagnostics.Process.Start(objdlgsave.FileName)
                End Using
            End If
        End If
    End Sub

    Private Sub ConvertQuotationToInvoice(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim strQuotationNo As String
        Dim yes As Byte
        If TryCast(gridMaterielInfo.MainView, GridView).RowCount = 0 Then
        Else
            _invoiceTotal = CLng(GridView9.GetRowCellValue(GridView9.GetSelectedRows()(0), "TotalValue"))
            ' A total of zero or less ends the handler before any prompt is shown.
            If IsDBNull(_invoiceTotal) Or (_invoiceTotal > 0) = False Then
                Exit Sub
            End If
            strQuotationNo = CStr(GridView9.GetRowCellValue(GridView9.GetSelectedRows()(0), "InvoiceNo"))
            yes = MessageBox.Show("Do You Want To Convert " & strQuotationNo & " Into Invoice", ConMessageCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' 6 is the value of DialogResult.Yes, so No or closing the box does nothing.
            If yes = 6 Then
                If TryCast(gridMaterielInfo.MainView, GridView).RowCount = 0 Then
                    Exit Sub
                End If
                ' The flags are set before OpenInvoiceDetail runs and before this form closes.
                DatabaseModule.IsDataLoaded = True
                DatabaseModule.IsUpdating = False
                DatabaseModule.IsExported = True
                Call OpenInvoiceDetail()
                Me.Close()
            End If
        End If
    End Sub

    Private Sub CheckQuotationStatus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        If TryCast(gridMaterielInfo.MainView, GridView).RowCount = 0 Then
        End If
    End Sub

    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpOrderDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key press keeps the picker from handling Enter itself, so only the
            ' sent Tab takes effect.
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub HandleKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDueDate.KeyUp
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

End Class
