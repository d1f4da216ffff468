' Lists splits in a grid and turns a selected row into an invoice. RefreshView binds the grid on
' load and on Button2, and the search box rebinds it the same way. Double-click, btnAddByCash and
' the Enter-key path all reach ConvertCashToInvoice. It reads the row's amount into the shared
' field _lastCashAmount, reads the bill number, asks for confirmation, sets three DatabaseModule
' flags and calls ShowInvoiceDetail. The two footer check boxes clear and rebuild the view's group
' summaries.
Imports BelriRia.BasicControl
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data

Partial Public Class frmCashToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ConvertCashToInvoice(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitsView.DoubleClick
        Dim billNumber As String
        Dim answer As Byte
        ' The row count of Splits' main view, cast to a GridView, is compared with a table
        ' constant; on a match the handler does nothing.
        Dim condition As Boolean = Support.ViewRowCountReader.Invoke(Support.GridViewCaster.TryCastToGridView(Support.MainViewGetter.Invoke(Splits))) = Support.ConstantTable.ReadInt32(18388)
        If condition Then
        Else
            ' The amount comes from a named column of the selected row, picked by a constant index
            ' into the selected row handles, and is converted to a long; the field keeps it after
            ' this handler returns.
            _lastCashAmount = Support.ValueToLongConverter.Invoke(Support.GridViewCellValueReader.Invoke(SplitsView, Support.SelectedRowHandlesReader.Invoke(SplitsView)(Support.ConstantTable.ReadInt32(18392)), Support.StringTable2.GetString(27322)))
            ' Or evaluates both operands. The comparison result is turned into 1 or 0 and then
            ' tested against a table constant, so either operand can end the conversion here.
            condition = Support.NothingChecker.Call(_lastCashAmount) Or (If(_lastCashAmount > Support.ConstantTable.ReadInt32(18396), 1, 0) = Support.ConstantTable.ReadInt32(18400))
            If condition Then
                Exit Sub
            End If
            ' The bill number is read from another column of the same selected row and is used
            ' only to build the confirmation text.
            billNumber = Support.SharedHolder062.Call(Support.GridViewCellValueReader.Invoke(SplitsView, Support.SelectedRowHandlesReader.Invoke(SplitsView)(Support.ConstantTable.ReadInt32(18404)), Support.StringTable2.GetString(17092)))
            ' InstanceHolder095 wraps the bill number in two table strings for the prompt; the
            ' dialog result is narrowed to a Byte before it is compared.
            answer = CByte(Support.DefaultButtonMessageBoxShower.Invoke(Support.InstanceHolder095.Call(Support.StringTable2.GetString(38509), billNumber, Support.StringTable2.GetString(38592)), Support.StringTable2.GetString(38629), CType(Support.ConstantTable.ReadInt32(18408), MessageBoxButtons), CType(Support.ConstantTable.ReadInt32(18412), MessageBoxIcon), CType(Support.ConstantTable.ReadInt32(18416), MessageBoxDefaultButton)))
            ' Only an answer equal to this constant continues; any other answer leaves the form
            ' unchanged.
            condition = answer = Support.ConstantTable.ReadInt32(18420)
            If condition Then
                ' The row count is checked again after the modal prompt has closed, before any
                ' state is changed.
                If Support.ViewRowCountReader.Invoke(Support.GridViewCaster.TryCastToGridView(Support.MainViewGetter.Invoke(Splits))) = Support.ConstantTable.ReadInt32(18424) Then
                    Exit Sub
                End If
                ' The three flags are set before ShowInvoiceDetail runs, so code that runs while
                ' the detail form opens sees them already set.
                Support.DatabaseModule.IsDataLoaded = Support.ConstantTable.ReadInt32(18428) <> 0
                Support.DatabaseModule.IsUpdating = Support.ConstantTable.ReadInt32(18432) <> 0
                Support.DatabaseModule.IsFiltered = Support.ConstantTable.ReadInt32(18436) <> 0
                ShowInvoiceDetail()
            End If
        End If
    End Sub

    Private Sub ShowInvoiceDetail()
        ' OfType filters the open forms to frmInvoiceDetail instances; Any is true once one
        ' exists.
        If CType(Support.OpenFormsGetter.Invoke(), IEnumerable).OfType(Of frmInvoiceDetail)().Any() Then
            ' When a detail form is already open, this form stays open; only a message is shown
            ' and KeyPreview is set on the ActiveDocument's detail form.
            Dim detailForm As frmInvoiceDetail = Support.ReportContext.ActiveDocument.InvoiceDetail
            Support.MessageBoxShower.Invoke(Support.StringTable2.GetString(38666), "", CType(Support.ConstantTable.ReadInt32(18440), MessageBoxButtons), CType(Support.ConstantTable.ReadInt32(18444), MessageBoxIcon))
            Support.KeyPreviewSetter.Invoke(detailForm, Support.ConstantTable.ReadInt32(18448) <> 0)
            ' Reassigning the local changes only this variable, not the form held by
            ' ActiveDocument.
            detailForm = Support.InvoiceDetailFormHolder.EmptyInvoice
        Else
            ' frmMessage is stored as the ActiveDocument instance and shown modally, then pending
            ' events are processed, before this form closes.
            Support.ReportContext.ActiveDocument.Instance = My.Forms.frmMessage
            Support.ModalDialogShower.Invoke(Support.ReportContext.ActiveDocument.Instance)
            Support.PendingEventsProcessor.Execute()
            Support.FormCloser.Invoke(Me)
            Dim newForm As frmInvoiceDetail = Support.ReportContext.ActiveDocument.InvoiceDetail
            ' The parent, KeyPreview and Dock are all set before WindowShower shows the form, so
            ' it first appears already inside MainForm.
            Support.MdiParentSetter.Invoke(newForm, Support.ReportContext.ActiveDocument.MainForm)
            Support.KeyPreviewSetter.Invoke(newForm, Support.ConstantTable.ReadInt32(18452) <> 0)
            Support.DockSetter.Invoke(newForm, CType(Support.ConstantTable.ReadInt32(18456), DockStyle))
            Support.WindowShower.Invoke(newForm)
            ' Resetting the local leaves the shown form and the ActiveDocument reference
            ' untouched.
            newForm = Support.InvoiceDetailFormHolder.EmptyInvoice
        End If
    End Sub

    ''' <summary>
    ''' Load and Button2 share one sequence: bind BuildInvoiceTable's result to Splits, then
    ''' configure columns, then configure summaries.
    ''' </summary>
    Private Sub RefreshView(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, MyBase.Load
        Support.GridBinder.Invoke(Splits, BuildInvoiceTable(Support.ConstantTable.ReadInt32(18460) <> 0, Support.ConstantTable.ReadInt32(18464)))
        ConfigureGridColumns()
        ConfigureGridSummaries()
    End Sub

    Private Sub ConvertCashToInvoiceFromMenu(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddByCash.Click
        ' This guard repeats the row-count check that ConvertCashToInvoice also makes; sender is
        ' passed through ObjectValueGetter.
        If Support.ViewRowCountReader.Invoke(Support.GridViewCaster.TryCastToGridView(Support.MainViewGetter.Invoke(Splits))) = Support.ConstantTable.ReadInt32(18468) Then
        Else
            ConvertCashToInvoice(Support.ObjectValueGetter.Call(sender), e)
        End If
    End Sub

    Private Sub OnSearchKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Both tests on the search text are always evaluated because Or does not short-circuit; if
        ' either matches its constant, the key press is ignored.
        Dim condition As Boolean = Support.SlotHolder106.Call(Support.SelfHolder042.Call(Support.Holder045.Invoke(txtSearch)), "", Support.ConstantTable.ReadInt32(18472) <> 0) = Support.ConstantTable.ReadInt32(18476) Or Support.EmptyStringCheck.Call(Support.SelfHolder042.Call(Support.Holder045.Invoke(txtSearch))) = Support.ConstantTable.ReadInt32(18480)
        If condition Then
        Else
            ' Only the key character that InstanceHolder023 reads and that matches this constant
            ' triggers a search.
            condition = Support.InstanceHolder023.Invoke(e) = Support.ConstantTable.ReadInt32(18484)
            If condition Then
                Support.KeyPressHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(18488) <> 0)
                ' Each of the three calls writes its result back to txtSearch, so the next call
                ' works on the text the previous one produced; each replaces a table string with
                ' an empty string.
                Support.SlotHolder075.Invoke(txtSearch, Support.FiscalYearHolder.Call(Support.SelfHolder042.Call(Support.Holder045.Invoke(txtSearch)), Support.StringTable2.GetString(232), "", Support.ConstantTable.ReadInt32(18492), Support.ConstantTable.ReadInt32(18496), CType(Support.ConstantTable.ReadInt32(18500), CompareMethod)))
                Support.SlotHolder075.Invoke(txtSearch, Support.FiscalYearHolder.Call(Support.SelfHolder042.Call(Support.Holder045.Invoke(txtSearch)), Support.StringTable2.GetString(10647), "", Support.ConstantTable.ReadInt32(18504), Support.ConstantTable.ReadInt32(18508), CType(Support.ConstantTable.ReadInt32(18512), CompareMethod)))
                Support.SlotHolder075.Invoke(txtSearch, Support.FiscalYearHolder.Call(Support.SelfHolder042.Call(Support.Holder045.Invoke(txtSearch)), Support.StringTable2.GetString(10650), "", Support.ConstantTable.ReadInt32(18516), Support.ConstantTable.ReadInt32(18520), CType(Support.ConstantTable.ReadInt32(18524), CompareMethod)))
                ' Rebinding repeats RefreshView's sequence, but with different constant arguments
                ' to BuildInvoiceTable.
                Support.GridBinder.Invoke(Splits, BuildInvoiceTable(Support.ConstantTable.ReadInt32(18528) <> 0, Support.ConstantTable.ReadInt32(18532)))
                ConfigureGridColumns()
                ConfigureGridSummaries()
            End If
        End If
    End Sub

    Private Sub HandleEnterKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SplitsView.KeyDown
        ' The key code is cast to Integer and compared with a constant; the conversion runs first
        ' and the event is marked handled afterwards.
        If CInt(Support.KeyCodeReader.Invoke(e)) = Support.ConstantTable.ReadInt32(18536) Then
            ConvertCashToInvoice(Support.ObjectValueGetter.Call(sender), e)
            Support.KeyHandledSetter.Invoke(e, Support.ConstantTable.ReadInt32(18540) <> 0)
        End If
    End Sub

    Private Sub ConfigureGroupFooterSummary(ByVal sender As Object, ByVal e As EventArgs) Handles chkGroupFooter.CheckedChanged
        ' Unlike the conversion path, both footer handlers read the row count from SplitsView
        ' directly.
        If Support.ViewRowCountReader.Invoke(SplitsView) = Support.ConstantTable.ReadInt32(18544) Then
        Else
            ' The view is refreshed and its group summary list is cleared before the check boxes'
            ' enabled states are set from constants.
            Support.GridRefresher.Invoke(SplitsView)
            Support.ListClearer.Invoke(Support.GroupSummaryGetter.Invoke(SplitsView))
            Support.EnabledStateSetter.Invoke(chkGroupFooter, Support.ConstantTable.ReadInt32(18548) <> 0)
            Support.EnabledStateSetter.Invoke(chkDetailFooter, Support.ConstantTable.ReadInt32(18552) <> 0)
            ' ReceiptPrinter2 is applied to the column that CypressHolder finds by this column
            ' name.
            Support.ReceiptPrinter2.Invoke(Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(SplitsView), Support.StringTable2.GetString(17178)), Support.ConstantTable.ReadInt32(18556) <> 0)
        End If
    End Sub

    Private Sub ConfigureDetailFooterSummary(ByVal sender As Object, ByVal e As EventArgs) Handles chkDetailFooter.CheckedChanged
        If Support.ViewRowCountReader.Invoke(SplitsView) = Support.ConstantTable.ReadInt32(18560) Then
        Else
            Support.GridRefresher.Invoke(SplitsView)
            Support.ListClearer.Invoke(Support.GroupSummaryGetter.Invoke(SplitsView))
            Support.EnabledStateSetter.Invoke(chkGroupFooter, Support.ConstantTable.ReadInt32(18564) <> 0)
            Support.EnabledStateSetter.Invoke(chkDetailFooter, Support.ConstantTable.ReadInt32(18568) <> 0)
            ' The detail variant sets that same column's group index and group footer mode before
            ' adding its own summary items.
            Support.GroupIndexSetter.Invoke(Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(SplitsView), Support.StringTable2.GetString(17178)), Support.ConstantTable.ReadInt32(18572))
            Support.ReceiptPrinter2.Invoke(Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(SplitsView), Support.StringTable2.GetString(17178)), Support.ConstantTable.ReadInt32(18576) <> 0)
            Support.GroupFooterModeSetter.Invoke(Support.ProtectedSelfHolder123.Invoke(SplitsView), CType(Support.ConstantTable.ReadInt32(18580), GroupFooterShowMode))
            ' The first item summarizes the grouping column itself, with a summary type taken from
            ' a constant.
            Dim firstItem As GridGroupSummaryItem = Support.GroupSummaryItemFactory.Invoke()
            Support.SummaryFieldNameSetter.Invoke(firstItem, Support.StringTable2.GetString(17178))
            Support.SummaryTypeSetter.Invoke(firstItem, CType(Support.ConstantTable.ReadInt32(18584), SummaryItemType))
            ' Items are added only after the clear above, so toggling the check box repeatedly
            ' does not pile up duplicate group summaries.
            Support.GroupSummaryItemAdder.Invoke(Support.GroupSummaryGetter.Invoke(SplitsView), firstItem)
            Dim secondItem As GridGroupSummaryItem = Support.GroupSummaryItemFactory.Invoke()
            Support.SummaryFieldNameSetter.Invoke(secondItem, Support.StringTable2.GetString(27584))
            Support.SummaryTypeSetter.Invoke(secondItem, CType(Support.ConstantTable.ReadInt32(18588), SummaryItemType))
            ' The second item gets a display format from the string table and is placed in the
            ' group footer under its own column.
            Support.SummaryDisplayFormatSetter.Invoke(secondItem, Support.StringTable2.GetString(31930))
            Support.GroupFooterColumnSetter.Invoke(secondItem, Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(SplitsView), Support.StringTable2.GetString(27584)))
            Support.GroupSummaryItemAdder.Invoke(Support.GroupSummaryGetter.Invoke(SplitsView), secondItem)
        End If
    End Sub
End Class
