' Provides the employee form's button and key handlers for exporting the employee grid to Excel or
' PDF, reloading it with count summaries, and filtering keys in the two phone boxes. Both export
' handlers run the same sequence: disable the command panel, ask for a target file, export
' grdEmployee, open the result with its associated program, then re-enable the panel. The restore
' handler reloads data through ConfigureGridColumns and LoadEmployeeTable before attaching
' summaries to the EmployeeID column. The phone and mobile key handlers share identical logic.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports System.Data.SqlClient
Imports BelriRia.GlobalModule
Imports Support
Partial Public Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Private Functions"

#Region "Export Employee"
    Private Sub ExportToExcel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportExcel.Click

        ' An empty grid makes the click do nothing at all, with no dialog shown.
        If gvEmployee.RowCount = 0 Then
        Else
            ' Disabling the panel keeps other commands from starting while the dialog or export
            ' runs; it is re-enabled after the Try, so success, cancel and caught errors all
            ' restore it.
            pnlCommands.Enabled = False
            Dim _sFileName As New SaveFileDialog()
            Try
                With _sFileName
                    ' The older .xls format holds at most 65,536 rows per sheet, so a list of
                    ' 70,000 rows is offered only .xlsx.
                    If gvEmployee.RowCount < 65536 Then
                        .Filter = "Excel 97-2003 Files|*.xls|Excel Files|*.xlsx"
                    Else
                        .Filter = "Excel Files|*.xlsx"
                    End If
                    .Title = "Export Employee List To Excel"
                    .FileName = "Employee" ' name the file that will be created 
                    .InitialDirectory = StringDateHelpers.NormalizeText(Application.StartupPath)
                    .RestoreDirectory = True
                End With

                If _sFileName.ShowDialog() = DialogResult.OK Then ' If you opened the dialog and hit OK than continue
                    ' The check compares the last five characters case-insensitively:
                    ' "Employee.XLSX" goes to ExportToXlsx, while "Employee.xls" ends in "e.xls"
                    ' and goes to ExportToXls.
                    If String.Compare(Strings.Right(_sFileName.FileName, 5), ".xlsx", True) = 0 Then
                        grdEmployee.ExportToXlsx(_sFileName.FileName) ' export the gridcontrol data to an excel file
                    Else
                        grdEmployee.ExportToXls(_sFileName.FileName)
                    End If
                    ' Process.Start opens the file in its associated application; the Using block
                    ' only releases the Process object and leaves that application running.
                    Using proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(_sFileName.FileName) ' Open the file after exported
                    End Using
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, gProjName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            pnlCommands.Enabled = True
        End If

    End Sub

    Private Sub PrintGrid(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintList.Click

        If gvEmployee.RowCount = 0 Then
        Else
            pnlCommands.Enabled = False
            Dim _sFileName As New SaveFileDialog()
            Dim printableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink = Nothing
            Dim ps As DevExpress.XtraPrinting.PrintingSystem = Nothing

            With _sFileName
                .Filter = "PDF Files|*.pdf"
                .Title = "Export Employee List To PDF"
                .FileName = "Employee" ' name the file that will be created 
                .InitialDirectory = StringDateHelpers.NormalizeText(Application.StartupPath)
                .RestoreDirectory = True
            End With

            Try
                If _sFileName.ShowDialog() = DialogResult.OK Then ' If you opened the dialog and hit OK than continue
                    ' With AutoWidth off, columns keep their own widths in the PDF instead of
                    ' being fitted to the page width.
                    gvEmployee.OptionsPrint.AutoWidth = False
                    ps = New DevExpress.XtraPrinting.PrintingSystem() ' create the pdf engine
                    printableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(ps) ' attach it to the link
                    printableComponentLink1.Component = grdEmployee ' add the GridControl whose layout will be exported
                    ' CreateDocument must build the pages from the grid before ExportToPdf has
                    ' anything to write.
                    printableComponentLink1.CreateDocument()
                    printableComponentLink1.PrintingSystem.ExportToPdf(_sFileName.FileName) 'export to pdf
                    Using proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(_sFileName.FileName)  ' Open the file after exported
                    End Using
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, gProjName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Both objects stay Nothing when the dialog is cancelled, so these checks skip
                ' disposal in that case.
                If printableComponentLink1 IsNot Nothing Then printableComponentLink1.Dispose()
                If ps IsNot Nothing Then ps.Dispose()
            End Try
            pnlCommands.Enabled = True
        End If

    End Sub
#End Region

    Private Sub ConfigureGridSummaries(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        gvEmployee.RefreshData()
        ' Clearing the group summaries first means repeated clicks do not stack extra count items
        ' before the Add below.
        gvEmployee.GroupSummary.Clear()
        ConfigureGridColumns()
        ' LoadEmployeeTable is called with False and 0 and its result replaces the grid's data
        ' source.
        grdEmployee.DataSource = LoadEmployeeTable(False, 0)
        ' Show the footer and the group footers.
        gvEmployee.OptionsView.ShowFooter = True
        gvEmployee.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
        ' Add a total count summary.
        Dim clID As GridColumn = New GridColumn()
        ' This lookup needs an EmployeeID column in the reloaded view; without one clID is Nothing
        ' and the next line throws.
        clID = gvEmployee.Columns("EmployeeID")
        clID.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        clID.SummaryItem.DisplayFormat = "{0}"
        ' Add a group summary item.
        gvEmployee.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, "EmployeeID")
        ' Edit and Delete are switched off after every restore.
        btnEdit.Enabled = False
        btnDelete.Enabled = False
    End Sub

    Private Sub OnDigitKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtEmployeePhone.KeyPress
        ' Key code 13 is Enter: it is swallowed and replaced with a Tab so focus moves to the next
        ' control.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            ' Any other key is suppressed whenever StringDateHelpers.IsWeekendDay returns True for
            ' its character code.
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub

    Private Sub OnDecimalKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtMobile.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            e.Handled = StringDateHelpers.IsWeekendDay(Asc(e.KeyChar))
        End If
    End Sub
#End Region

End Class
