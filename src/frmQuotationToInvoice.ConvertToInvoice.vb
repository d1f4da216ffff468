' Handles the quotation list form's events: reloading the list into gridMaterielInfo, grouping it
' with count and sum footers, and turning the selected quotation into an invoice. Double-click,
' Enter on GridView9 and the convert button all lead to ConvertQuotationToInvoice2. It reads the
' selected row's total and number, asks for confirmation, sets the shared DatabaseModule flags,
' opens the invoice detail form and closes this one. The reload button and Enter in the quantity
' box both rebuild the data source with BuildInvoiceTable(False, 0), then reapply grid and summary
' setup in that order.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmQuotationToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ConvertQuotationToInvoice2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView9.DoubleClick
        If TryCast(gridMaterielInfo.MainView, GridView).RowCount = 0 Then Exit Sub
        ' Only the first selected row is read, and its total is converted with CLng, so a value
        ' that cannot be converted throws here instead of exiting.
        _invoiceTotal = CLng(GridView9.GetRowCellValue(GridView9.GetSelectedRows()(0), StringTable2.GetString(205762)))
        ' A quotation whose total is zero or negative is skipped without a prompt; a total of 0
        ' exits here.
        If IsNothing(_invoiceTotal) Or (_invoiceTotal > 0) = False Then Exit Sub
        Dim sInvoiceNo As String = CStr(GridView9.GetRowCellValue(GridView9.GetSelectedRows()(0), StringTable2.GetString(121696)))
        ' Button2 is the default, so pressing Enter on the prompt answers No and leaves the
        ' quotation unconverted.
        Dim _Response As Byte = MessageBox.Show(StringTable2.GetString(230037) & sInvoiceNo & StringTable2.GetString(38592), StringTable2.GetString(38629), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        If _Response = vbYes Then
            ' The grid is checked again after the modal prompt, before the shared flags are
            ' changed.
            If TryCast(gridMaterielInfo.MainView, GridView).RowCount = 0 Then Exit Sub
            ' These flags are set before the detail form is opened; IsExported makes it read the
            ' chosen quotation from this list.
            DatabaseModule.IsDataLoaded = False
            DatabaseModule.IsUpdating = False
            DatabaseModule.IsExported = True
            OpenInvoiceDetail()
            Me.Close()
        End If
    End Sub

    Private Sub OpenInvoiceDetail()
        ' An already open detail form is not recreated; its control box is hidden and the progress
        ' dialog is skipped.
        If Application.OpenForms.OfType(Of frmInvoiceDetail).Any Then
            Dim frmOpen As frmInvoiceDetail = My.Forms.frmInvoiceDetail
            MessageBox.Show(StringTable2.GetString(38666), "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            frmOpen.ControlBox = False
            frmOpen = Nothing
        Else
            ' The progress dialog is modal, so the detail form is created only after it closes.
            My.Forms.frmProgressUpdate.ShowDialog()
            Application.DoEvents()
            Dim frmNew As frmInvoiceDetail = My.Forms.frmInvoiceDetail
            ' The new detail form opens as an MDI child of frmMain, filling its client area
            ' without a control box.
            frmNew.MdiParent = My.Forms.frmMain
            frmNew.ControlBox = False
            frmNew.Dock = DockStyle.Fill
            frmNew.Show()
            frmNew = Nothing
        End If
    End Sub

    Private Sub ReloadQuotationsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        gridMaterielInfo.DataSource = BuildInvoiceTable(False, 0)
        ConfigureQuotationGrid()
        ConfigureGridSummaries()
    End Sub

    Private Sub ConvertButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        If TryCast(gridMaterielInfo.MainView, GridView).RowCount = 0 Then Exit Sub
        ConvertQuotationToInvoice2(sender, e)
    End Sub

    Private Sub OnQuantityKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuantity.KeyPress
        ' Empty input is ignored, so Enter on a blank quantity box neither strips text nor
        ' reloads.
        If CStr(txtQuantity.EditValue) = "" Or Len(CStr(txtQuantity.EditValue)) = 0 Then Exit Sub
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Three table strings are removed from the entered text before the list is rebuilt
            ' from it.
            txtQuantity.EditValue = Replace(CStr(txtQuantity.EditValue), StringTable2.GetString(232), "")
            txtQuantity.EditValue = Replace(CStr(txtQuantity.EditValue), StringTable2.GetString(10647), "")
            txtQuantity.EditValue = Replace(CStr(txtQuantity.EditValue), StringTable2.GetString(10650), "")
            gridMaterielInfo.DataSource = BuildInvoiceTable(False, 0)
            ConfigureQuotationGrid()
            ConfigureGridSummaries()
        End If
    End Sub

    Private Sub OnConvertKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView9.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConvertQuotationToInvoice2(sender, e)
            ' Marking Enter as handled after the conversion stops the grid from also acting on the
            ' key.
            e.Handled = True
        End If
    End Sub

    Private Sub OnItemSelectedPopulate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView9.Click
        If GridView9.RowCount = 0 Then Exit Sub
        ' Regenerating the columns drops any earlier grouping, so a click leaves the column hidden
        ' but ungrouped.
        GridView9.PopulateColumns()
        GridView9.GroupSummary.Clear()
        btnConvert.Enabled = True
        btnSave.Enabled = True
        GridView9.Columns(StringTable2.GetString(121719)).Visible = False
    End Sub

    Private Sub ConfigureGroupSummaries(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If GridView9.RowCount = 0 Then Exit Sub
        GridView9.PopulateColumns()
        GridView9.GroupSummary.Clear()
        btnConvert.Enabled = True
        btnSave.Enabled = True
        ' Grouping by this column and then hiding it shows its values only in the group rows.
        GridView9.Columns(StringTable2.GetString(121719)).GroupIndex = 0
        GridView9.Columns(StringTable2.GetString(121719)).Visible = False
        GridView9.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways

        ' Each group footer gets a row count on the grouping column and a formatted sum of a
        ' second column, shown under that column.
        Dim countItem As New GridGroupSummaryItem()
        countItem.FieldName = StringTable2.GetString(121719)
        countItem.SummaryType = SummaryItemType.Count
        GridView9.GroupSummary.Add(countItem)

        Dim sumItem As New GridGroupSummaryItem()
        sumItem.FieldName = StringTable2.GetString(27584)
        sumItem.SummaryType = SummaryItemType.Sum
        sumItem.DisplayFormat = StringTable2.GetString(31930)
        sumItem.ShowInGroupColumnFooter = GridView9.Columns(StringTable2.GetString(27584))
        GridView9.GroupSummary.Add(sumItem)
    End Sub
End Class
