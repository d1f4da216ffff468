' Handles the invoice form's toolbar and grid events. Two report buttons rebuild GrdView's totals:
' each refreshes the grid, empties its group summary list and sets the footer display. Then, for
' each field, it gives the column a summary and adds a group summary under the same field name.
' The refresh button rebinds GrdInvoices to one of two table builders, chosen by ChkGroupMode, and
' reruns the matching column setup. The clear and edit handlers write shared flags on
' DatabaseModule and AppFlags and then call OpenInvoiceDetail, which either reuses an open detail
' form or docks and shows a new one inside the host form.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmInvoiceMain
  Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public as well as a click handler, so other code can call it directly; each call rebuilds
    ''' the summaries for three fields.
    ''' </summary>
    Public Sub GroupAllDataProduct() Handles btnItemReportSale.Click

      Support.GridRefresher.Invoke(GrdView)

      ' Emptying the group summary list first means repeated clicks, or a switch from the tax
      ' report, replace the earlier group totals instead of adding to them.
      Support.ListClearer.Invoke(Support.GroupSummaryGetter.Invoke(GrdView))

      ' Both footer settings go through ProtectedSelfHolder123 applied to the view; their values
      ' come from stored integers, and the first becomes a Boolean by comparison with zero.
      Support.FooterVisibilitySetter.Invoke(Support.ProtectedSelfHolder123.Invoke(GrdView), Support.ResourceReader.ReadInt32(76388) <> 0)

      Support.GroupFooterModeSetter.Invoke(Support.ProtectedSelfHolder123.Invoke(GrdView), CType(Support.ResourceReader.ReadInt32(76392), GroupFooterShowMode))

      Dim colTotalExclCurTax As DevExpress.XtraGrid.Columns.GridColumn

      Dim colTotalInclTax As DevExpress.XtraGrid.Columns.GridColumn = Support.GridColumnFactory.Invoke()

      colTotalInclTax = Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(GrdView), Support.StringTable2.GetString(18436))

      ' Each field gets the same three steps: a column summary type, its display format, then a
      ' group summary under the same field name, so the footer total and each group's total refer
      ' to one field.
      Support.SummaryTypeSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colTotalInclTax), CType(Support.ResourceReader.ReadInt32(76396), DevExpress.Data.SummaryItemType))

      Support.SummaryDisplayFormatSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colTotalInclTax), Support.StringTable2.GetString(31600))

      ' The group summary type is read from its own stored value rather than copied from the
      ' column summary, so the two can differ.
      Support.GroupSummaryItemCreator.Invoke(Support.GroupSummaryGetter.Invoke(GrdView), CType(Support.ResourceReader.ReadInt32(76400), DevExpress.Data.SummaryItemType), Support.StringTable2.GetString(18436))

      colTotalExclCurTax = Support.GridColumnFactory.Invoke()

      colTotalExclCurTax = Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(GrdView), Support.StringTable2.GetString(27700))

      Support.SummaryTypeSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colTotalExclCurTax), CType(Support.ResourceReader.ReadInt32(76404), DevExpress.Data.SummaryItemType))

      Support.SummaryDisplayFormatSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colTotalExclCurTax), Support.StringTable2.GetString(31518))

      Support.GroupSummaryItemCreator.Invoke(Support.GroupSummaryGetter.Invoke(GrdView), CType(Support.ResourceReader.ReadInt32(76408), DevExpress.Data.SummaryItemType), Support.StringTable2.GetString(27700))

      Dim colNonCreditTax As DevExpress.XtraGrid.Columns.GridColumn = Support.GridColumnFactory.Invoke()

      colNonCreditTax = Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(GrdView), Support.StringTable2.GetString(17092))

      Support.SummaryTypeSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colNonCreditTax), CType(Support.ResourceReader.ReadInt32(76412), DevExpress.Data.SummaryItemType))

      ' This field and its format string are the same ones the tax report uses, so both reports
      ' show it alike.
      Support.SummaryDisplayFormatSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colNonCreditTax), Support.StringTable2.GetString(31559))

      Support.GroupSummaryItemCreator.Invoke(Support.GroupSummaryGetter.Invoke(GrdView), CType(Support.ResourceReader.ReadInt32(76416), DevExpress.Data.SummaryItemType), Support.StringTable2.GetString(17092))

      End Sub

    ''' <summary>
    ''' Follows the same steps as GroupAllDataProduct, but for four fields; both write GrdView's
    ''' single group summary list, so whichever ran last decides the group totals shown.
    ''' </summary>
    Public Sub GroupAllDataTax() Handles btnItemReportSaleTax.Click

      Support.GridRefresher.Invoke(GrdView)

      Support.ListClearer.Invoke(Support.GroupSummaryGetter.Invoke(GrdView))

        Support.FooterVisibilitySetter.Invoke(Support.ProtectedSelfHolder123.Invoke(GrdView), Support.ResourceReader.ReadInt32(76420) <> 0)

        Support.GroupFooterModeSetter.Invoke(Support.ProtectedSelfHolder123.Invoke(GrdView), CType(Support.ResourceReader.ReadInt32(76424), GroupFooterShowMode))

        Dim colTotal As DevExpress.XtraGrid.Columns.GridColumn = Support.GridColumnFactory.Invoke()

        colTotal = Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(GrdView), Support.StringTable2.GetString(27584))

        Support.SummaryTypeSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colTotal), CType(Support.ResourceReader.ReadInt32(76428), DevExpress.Data.SummaryItemType))

        Support.SummaryDisplayFormatSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colTotal), Support.StringTable2.GetString(31518))

        Support.GroupSummaryItemCreator.Invoke(Support.GroupSummaryGetter.Invoke(GrdView), CType(Support.ResourceReader.ReadInt32(76432), DevExpress.Data.SummaryItemType), Support.StringTable2.GetString(27584))

        Dim colTax As DevExpress.XtraGrid.Columns.GridColumn

        Dim colNonCreditTax As DevExpress.XtraGrid.Columns.GridColumn = Support.GridColumnFactory.Invoke()

        colNonCreditTax = Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(GrdView), Support.StringTable2.GetString(17092))

        Support.SummaryTypeSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colNonCreditTax), CType(Support.ResourceReader.ReadInt32(76436), DevExpress.Data.SummaryItemType))

        Support.SummaryDisplayFormatSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colNonCreditTax), Support.StringTable2.GetString(31559))

        Support.GroupSummaryItemCreator.Invoke(Support.GroupSummaryGetter.Invoke(GrdView), CType(Support.ResourceReader.ReadInt32(76440), DevExpress.Data.SummaryItemType), Support.StringTable2.GetString(17092))

        Dim colCurTax As DevExpress.XtraGrid.Columns.GridColumn = Support.GridColumnFactory.Invoke()

        colCurTax = Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(GrdView), Support.StringTable2.GetString(32714))

        Support.SummaryTypeSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colCurTax), CType(Support.ResourceReader.ReadInt32(76444), DevExpress.Data.SummaryItemType))

        Support.SummaryDisplayFormatSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colCurTax), Support.StringTable2.GetString(31518))

        Support.GroupSummaryItemCreator.Invoke(Support.GroupSummaryGetter.Invoke(GrdView), CType(Support.ResourceReader.ReadInt32(76448), DevExpress.Data.SummaryItemType), Support.StringTable2.GetString(32714))

        colTax = Support.GridColumnFactory.Invoke()

        colTax = Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(GrdView), Support.StringTable2.GetString(134567))

        Support.SummaryTypeSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colTax), CType(Support.ResourceReader.ReadInt32(76452), DevExpress.Data.SummaryItemType))

        Support.SummaryDisplayFormatSetter.Invoke(Support.ColumnSummaryItemGetter.Invoke(colTax), Support.StringTable2.GetString(31518))

        Support.GroupSummaryItemCreator.Invoke(Support.GroupSummaryGetter.Invoke(GrdView), CType(Support.ResourceReader.ReadInt32(76456), DevExpress.Data.SummaryItemType), Support.StringTable2.GetString(134567))

    End Sub

    Private Sub OnExitClick(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Hands the form itself to ObjectDisposer; the handler does no other cleanup.
        Support.ObjectDisposer.Invoke(Me)
    End Sub

    Private Sub OnBlankEvent(sender As Object, e As EventArgs)

    End Sub

    Private Sub OpenInvoiceDetail()
        ' Any open form of type frmInvoiceDetail, subclasses included, counts; the open-forms
        ' collection is cast to non-generic IEnumerable so that OfType can filter it.
        If DirectCast(Support.OpenFormsGetter.Invoke(), IEnumerable).OfType(Of frmInvoiceDetail)().Any() Then
            ' An already open detail form only has KeyPreview set again; it is not reparented,
            ' docked or shown in this branch.
            Dim frmDetail As frmInvoiceDetail = Support.ReportContext.ActiveDocument.DetailForm
            Support.KeyPreviewSetter.Invoke(frmDetail, Support.ResourceReader.ReadInt32(76460) <> 0)
            frmDetail = Support.InvoiceDetailFormHolder.Form
        Else
            Dim frmDetailNew As frmInvoiceDetail = Support.ReportContext.ActiveDocument.DetailForm
            ' MdiParent is set before docking and showing, so the new form opens inside the host
            ' form and fills it by the stored dock style.
            Support.MdiParentSetter.Invoke(frmDetailNew, Support.ReportContext.ActiveDocument.HostForm)
            Support.KeyPreviewSetter.Invoke(frmDetailNew, Support.ResourceReader.ReadInt32(76464) <> 0)
            Support.DockSetter.Invoke(frmDetailNew, CType(Support.ResourceReader.ReadInt32(76468), System.Windows.Forms.DockStyle))
            Support.WindowShower.Invoke(frmDetailNew)
            frmDetailNew = Support.InvoiceDetailFormHolder.Form
        End If
    End Sub

    Private Sub OnEmptyClick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' In quiet mode a record count gates the reset: above a stored limit the handler shows a
    ''' message and stops, leaving all three flags unchanged; outside quiet mode no query runs.
    ''' </summary>
    Private Sub RefreshInvoiceState(sender As Object, e As EventArgs) Handles btnClearForm.Click
        Dim check As Boolean = Support.AppFlags.IsQuietMode
        If check Then
            ' The query text is stored on the shared DatabaseModule.SqlText and read back from
            ' there for the count.
            Support.DatabaseModule.SqlText = Support.StringTable2.GetString(31633)
            check = Support.QueryRecordCounter.Invoke(_dataBase, Support.DatabaseModule.SqlText) > Support.ResourceReader.ReadInt32(76472)
            If check Then
                Support.MessageBoxShower.Invoke(Support.StringTable2.GetString(73233), Support.StringTable2.GetString(9311), CType(Support.ResourceReader.ReadInt32(76476), MessageBoxButtons), CType(Support.ResourceReader.ReadInt32(76480), MessageBoxIcon))
                Exit Sub
            End If
        End If
        ' The flags are written before OpenInvoiceDetail, so they already hold these values while
        ' it runs.
        Support.DatabaseModule.IsDataLoaded = Support.ResourceReader.ReadInt32(76484) <> 0
        Support.AppFlags.IsBusy = Support.ResourceReader.ReadInt32(76488) <> 0
        Support.DatabaseModule.IsUpdating = Support.ResourceReader.ReadInt32(76492) <> 0
        OpenInvoiceDetail()
    End Sub

    Private Sub OnRefreshClick(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            ' The checkbox becomes 1 or 0 and is compared with a stored integer; a checked box
            ' gives 1, so the BuildInvoiceTable2 branch runs only when the stored value is 1.
            If If(Support.BoolConverter.Invoke(ChkGroupMode), 1, 0) = Support.ResourceReader.ReadInt32(76496) Then
                ' Binding comes before the column setup call, so that setup works on the columns
                ' of the table just bound.
                Support.GridBinder.Invoke(GrdInvoices, BuildInvoiceTable2(Support.ResourceReader.ReadInt32(76500) <> 0, Support.ResourceReader.ReadInt32(76504)))
                InitializeInvoiceGrid()
                Support.LayoutPerformer.Invoke(Me)
            Else
                Support.GridBinder.Invoke(GrdInvoices, BuildInvoiceTable(Support.ResourceReader.ReadInt32(76508) <> 0, Support.ResourceReader.ReadInt32(76512)))
                ConfigureGridColumns()
                Support.LayoutPerformer.Invoke(Me)
            End If
        Catch ex As Exception
            ' DayHolder.Run merges the exception message into a format string; a failure in
            ' building, binding or layout in either branch lands here.
            Support.MessageBoxShower.Invoke(Support.DayHolder.Run(Support.StringTable2.GetString(31870), Support.ExceptionMessageReader.Invoke(ex)), Support.StringTable2.GetString(3688), CType(Support.ResourceReader.ReadInt32(76516), MessageBoxButtons), CType(Support.ResourceReader.ReadInt32(76520), MessageBoxIcon))
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the edit button and double clicks on dgv; the row count comes from GrdInvoices'
    ''' main view, while the cell value is read from GrdView.
    ''' </summary>
    Private Sub LoadInvoiceData(sender As Object, e As EventArgs) Handles btnEdit.Click, dgv.DoubleClick
        ' When the count equals a stored value, the handler does nothing at all, not even the
        ' exception handling.
        Dim skip As Boolean = Support.ViewRowCountReader.Invoke(Support.GridViewCaster.TryCastToGridView(Support.MainViewGetter.Invoke(GrdInvoices))) = Support.ResourceReader.ReadInt32(76524)
        If skip Then
        Else
            Try
                ' Reads the focused row's cell in one named column, converts it through
                ' SelfHolder134 and ValueToDoubleConverter and keeps it in _cachedTicks; the field
                ' is written before the checks below, so it keeps this value even when the handler
                ' exits early.
                _cachedTicks = Support.ValueToDoubleConverter.Invoke(Support.SelfHolder134.Invoke(Support.RowCellValueReader.Invoke(GrdView, Support.FocusedRowHandleReader.Invoke(GrdView), Support.CypressHolder.Invoke(Support.UnitHolder.Invoke(GrdView), Support.StringTable2.GetString(27322)))))
                ' The plain Or evaluates both tests, so NothingChecker always sees _cachedTicks; either
                ' test being true ends the handler before any flag is written.
                skip = Support.NothingChecker.Run(_cachedTicks) Or If(_cachedTicks > Support.ResourceReader.ReadInt32(76528), 1, 0) = Support.ResourceReader.ReadInt32(76532)
                If skip Then
                    Exit Sub
                End If
                ' IsExported is set before the second row-count check, so it stays set if that
                ' check ends the handler.
                Support.DatabaseModule.IsExported = Support.ResourceReader.ReadInt32(76536) <> 0
                ' The count is read again and compared with a different stored value than the
                ' first test.
                skip = Support.ViewRowCountReader.Invoke(Support.GridViewCaster.TryCastToGridView(Support.MainViewGetter.Invoke(GrdInvoices))) = Support.ResourceReader.ReadInt32(76540)
                If skip Then
                    Exit Sub
                End If
                ' The three flags are written before the detail window opens and written again
                ' after it returns or fails; a new flag belongs in each group.
                Support.DatabaseModule.IsDataLoaded = Support.ResourceReader.ReadInt32(76544) <> 0
                Support.DatabaseModule.IsUpdating = Support.ResourceReader.ReadInt32(76548) <> 0
                Support.AppFlags.IsBusy = Support.ResourceReader.ReadInt32(76552) <> 0
                OpenInvoiceDetail()
                Support.DatabaseModule.IsDataLoaded = Support.ResourceReader.ReadInt32(76556) <> 0
                Support.DatabaseModule.IsUpdating = Support.ResourceReader.ReadInt32(76560) <> 0
                Support.AppFlags.IsBusy = Support.ResourceReader.ReadInt32(76564) <> 0
            Catch ex As Exception
                ' Reads the same three keys as the lines after OpenInvoiceDetail, so a failure
                ' leaves the flags exactly as a normal return would.
                Support.DatabaseModule.IsDataLoaded = Support.ResourceReader.ReadInt32(76556) <> 0
                Support.DatabaseModule.IsUpdating = Support.ResourceReader.ReadInt32(76560) <> 0
                Support.AppFlags.IsBusy = Support.ResourceReader.ReadInt32(76564) <> 0
                ' Shows only the raw exception message, without the format string and title that
                ' OnRefreshClick uses.
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

End Class
