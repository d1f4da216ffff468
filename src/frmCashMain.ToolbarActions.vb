' Handles the cash form's toolbar, keyboard and text-box events: closing the form, opening the
' cash detail window, refreshing or reloading the cash grid, and rebuilding group summaries on the
' product view. Refreshing takes one of two paths, chosen by comparing chkGroup with a stored
' value: LoadCashItems followed by ConfigureGridColumns and a layout pass, or LoadCashTable
' followed by ConfigureCashGrid and a form refresh. Callers set DatabaseModule.IsDataLoaded and
' IsLocked before calling ShowCashDetail. Refresh failures are caught and shown in a message box
' instead of being raised.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports Support

Partial Public Class frmCashMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds summaries on grvGrupoProduct for three columns. Each block looks up a column by
    ''' name, sets that column's summary type and display format, and then adds a group summary item
    ''' under the same name, so the footer and the group rows summarise the same field.
    ''' </summary>
    Public Sub GroupAllDataProduct()
        ' The same refresh-then-clear pair opens ReloadCashItems, so both paths start the view
        ' from the same state before summaries are added.
        GridRefresher.Invoke(grvGrupoProduct)
        ListClearer.Invoke(GroupSummaryGetter.Invoke(grvGrupoProduct))
        ' Footer visibility and group footer mode are set before any summary item is added. Both
        ' values are read through ResourceReader.
        FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Invoke(grvGrupoProduct), ResourceReader.ReadInt32(15480) <> 0)
        GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(grvGrupoProduct), ResourceReader.ReadInt32(15484))

        Dim secondColumn As GridColumn
        ' The factory's column is replaced at once by the column looked up by name, so the later
        ' setters act on the view's own column.
        Dim firstColumn As GridColumn = GridColumnFactory.Invoke()
        firstColumn = CypressHolder.Invoke(UnitHolder.Invoke(grvGrupoProduct), StringTable2.GetString(18436))
        SummaryTypeSetter.Invoke(ColumnSummaryItemGetter.Invoke(firstColumn), ResourceReader.ReadInt32(15488))
        SummaryDisplayFormatSetter.Invoke(ColumnSummaryItemGetter.Invoke(firstColumn), StringTable2.GetString(31600))
        GroupSummaryItemCreator.Invoke(GroupSummaryGetter.Invoke(grvGrupoProduct), ResourceReader.ReadInt32(15492), StringTable2.GetString(18436))

        secondColumn = GridColumnFactory.Invoke()
        secondColumn = CypressHolder.Invoke(UnitHolder.Invoke(grvGrupoProduct), StringTable2.GetString(27700))
        SummaryTypeSetter.Invoke(ColumnSummaryItemGetter.Invoke(secondColumn), ResourceReader.ReadInt32(15496))
        SummaryDisplayFormatSetter.Invoke(ColumnSummaryItemGetter.Invoke(secondColumn), StringTable2.GetString(31518))
        GroupSummaryItemCreator.Invoke(GroupSummaryGetter.Invoke(grvGrupoProduct), ResourceReader.ReadInt32(15500), StringTable2.GetString(27700))

        Dim thirdColumn As GridColumn = GridColumnFactory.Invoke()
        thirdColumn = CypressHolder.Invoke(UnitHolder.Invoke(grvGrupoProduct), StringTable2.GetString(17092))
        SummaryTypeSetter.Invoke(ColumnSummaryItemGetter.Invoke(thirdColumn), ResourceReader.ReadInt32(15504))
        SummaryDisplayFormatSetter.Invoke(ColumnSummaryItemGetter.Invoke(thirdColumn), StringTable2.GetString(31559))
        GroupSummaryItemCreator.Invoke(GroupSummaryGetter.Invoke(grvGrupoProduct), ResourceReader.ReadInt32(15508), StringTable2.GetString(17092))
    End Sub

    Private Sub OnCloseClick(sender As Object, e As EventArgs) Handles btnClose.Click
        FormCloser.Invoke(Me)
    End Sub

    ''' <summary>
    ''' HandleKeyDown calls this handler, so any body added here runs on that key.
    ''' </summary>
    Private Sub HandleBlankEvent(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Checks whether any frmCashDetail is open by type, not by instance. If one is, it reuses
    ''' ReportContext.ActiveDocument.CashDetail and only sets KeyPreview. Otherwise it attaches that
    ''' same form to the main window, sets its dock value and shows it. Both branches store the form
    ''' in CashDetailFormHolder.
    ''' </summary>
    Private Sub ShowCashDetail()
        If OpenFormsGetter.Invoke().OfType(Of frmCashDetail)().Any() Then
            Dim detail As frmCashDetail = ReportContext.ActiveDocument.CashDetail
            KeyPreviewSetter.Invoke(detail, ResourceReader.ReadInt32(15512) <> 0)
            CashDetailFormHolder.Form = detail
        Else
            Dim frm As frmCashDetail = ReportContext.ActiveDocument.CashDetail
            ' MdiParent is assigned before the form is shown, so it opens inside the main window.
            MdiParentSetter.Invoke(frm, ReportContext.ActiveDocument.MainWindow)
            KeyPreviewSetter.Invoke(frm, ResourceReader.ReadInt32(15516) <> 0)
            DockSetter.Invoke(frm, ResourceReader.ReadInt32(15520))
            WindowShower.Invoke(frm)
            CashDetailFormHolder.Form = frm
        End If
    End Sub

    Private Sub HandleIdleEvent(sender As Object, e As EventArgs)
    End Sub

    Private Sub InitializeCashSession(sender As Object, e As EventArgs) Handles itemAdd.Click
        ' Only in quiet mode, a counting query runs first. If its count is over a stored
        ' threshold, a message is shown and the detail form is not opened. Unlike LoadCashData,
        ' this method does not reset the two flags afterwards.
        If AppFlags.IsQuietMode Then
            DatabaseModule.SqlText = StringTable2.GetString(31633)
            If QueryRecordCounter.Invoke(_dataBase, DatabaseModule.SqlText) > ResourceReader.ReadInt32(15524) Then
                MessageBoxShower.Invoke(StringTable2.GetString(31684), StringTable2.GetString(9311), ResourceReader.ReadInt32(15528), ResourceReader.ReadInt32(15532))
                Return
            End If
        End If
        DatabaseModule.IsDataLoaded = ResourceReader.ReadInt32(15536) <> 0
        DatabaseModule.IsLocked = ResourceReader.ReadInt32(15540) <> 0
        ShowCashDetail()
    End Sub

    Private Sub OnRefreshClick(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            ' The checkbox state is mapped to 1 or 0 so it can be compared with the stored
            ' integer. That comparison picks between the item path and the table path.
            If If(BoolConverter.Invoke(chkGroup), 1, 0) = ResourceReader.ReadInt32(15544) Then
                GridBinder.Invoke(grdCash, LoadCashItems(ResourceReader.ReadInt32(15548) <> 0, ResourceReader.ReadInt32(15552)))
                ConfigureGridColumns()
                LayoutPerformer.Invoke(Me)
            Else
                GridBinder.Invoke(grdCash, LoadCashTable(ResourceReader.ReadInt32(15556) <> 0, ResourceReader.ReadInt32(15560)))
                ConfigureCashGrid()
                FormRefresher.Invoke(Me)
            End If
        Catch ex As Exception
            MessageBoxShower.Invoke(DayHolder.InvokeStatic(StringTable2.GetString(31870), ExceptionMessageReader.Invoke(ex)), StringTable2.GetString(3688), ResourceReader.ReadInt32(15564), ResourceReader.ReadInt32(15568))
        End Try
    End Sub

    Private Sub LoadCashData(sender As Object, e As EventArgs) Handles itemEdit.Click
        ' When the grid's row count equals the stored value, the empty Then branch means the click
        ' does nothing.
        If ViewRowCountReader.Invoke(GridViewCaster.TryCastToGridView(MainViewGetter.Invoke(grdCash))) = ResourceReader.ReadInt32(15572) Then
        Else
            Try
                ' Reads the focused row's value in a named column and converts it to a double. The
                ' result is kept in the _lastRecordCount field, so it remains after the method
                ' returns.
                _lastRecordCount = ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(RowCellValueReader.Invoke(grvGrupoProduct, FocusedRowHandleReader.Invoke(grvGrupoProduct), CypressHolder.Invoke(UnitHolder.Invoke(grvGrupoProduct), StringTable2.GetString(27322)))))
                ' Because Or does not short-circuit, both conditions are always evaluated. Either
                ' one being true ends the method before any flag changes.
                If NothingChecker.InvokeStatic(_lastRecordCount) Or If(_lastRecordCount > ResourceReader.ReadInt32(15576), 1, 0) = ResourceReader.ReadInt32(15580) Then
                    Return
                End If
                DatabaseModule.IsExported = ResourceReader.ReadInt32(15584) <> 0
                ' The row count is checked a second time, after IsExported has already been set.
                If ViewRowCountReader.Invoke(GridViewCaster.TryCastToGridView(MainViewGetter.Invoke(grdCash))) = ResourceReader.ReadInt32(15588) Then
                    Return
                End If
                DatabaseModule.IsDataLoaded = ResourceReader.ReadInt32(15592) <> 0
                DatabaseModule.IsLocked = ResourceReader.ReadInt32(15596) <> 0
                ' The Finally block resets both flags even if ShowCashDetail throws. The outer
                ' Catch then reports the error.
                Try
                    ShowCashDetail()
                Finally
                    DatabaseModule.IsDataLoaded = ResourceReader.ReadInt32(15600) <> 0
                    DatabaseModule.IsLocked = ResourceReader.ReadInt32(15604) <> 0
                End Try
            Catch ex As Exception
                MessageBoxShower.Invoke(DayHolder.InvokeStatic(StringTable2.GetString(31870), ExceptionMessageReader.Invoke(ex)), StringTable2.GetString(3688), ResourceReader.ReadInt32(15564), ResourceReader.ReadInt32(15568))
            End Try
        End If
    End Sub

    Private Sub HandleAmountKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtobser.KeyPress
        ' Input is ignored when either test on the trimmed box text matches its stored value: a
        ' comparison with an empty string, or an empty-string check.
        If SlotHolder106.InvokeStatic(SelfHolder042.InvokeStatic(Holder045.Invoke(txtobser)), "", ResourceReader.ReadInt32(15608) <> 0) = ResourceReader.ReadInt32(15612) _
      Or EmptyStringCheck.InvokeStatic(SelfHolder042.InvokeStatic(Holder045.Invoke(txtobser))) = ResourceReader.ReadInt32(15616) Then
        Else
            ' Only one key character triggers the action. Handled is set from a stored flag before
            ' the text is rewritten.
            If InstanceHolder023.Invoke(e) = ResourceReader.ReadInt32(15620) Then
                KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(15624) <> 0)
                ' Writes the text back after three substrings have been removed from it, one
                ' through FiscalYearHolder and two through TextReplacer. The grid is then reloaded
                ' by the same branch logic as OnRefreshClick.
                SlotHolder075.Invoke(txtobser, TextReplacer.Invoke(TextReplacer.Invoke(FiscalYearHolder.InvokeStatic(SelfHolder042.InvokeStatic(Holder045.Invoke(txtobser)), StringTable2.GetString(232), "", ResourceReader.ReadInt32(15628), ResourceReader.ReadInt32(15632), ResourceReader.ReadInt32(15636)), StringTable2.GetString(10647), ""), StringTable2.GetString(10650), ""))
                Try
                    If If(BoolConverter.Invoke(chkGroup), 1, 0) = ResourceReader.ReadInt32(15640) Then
                        GridBinder.Invoke(grdCash, LoadCashItems(ResourceReader.ReadInt32(15644) <> 0, ResourceReader.ReadInt32(15648)))
                        ConfigureGridColumns()
                        LayoutPerformer.Invoke(Me)
                    Else
                        GridBinder.Invoke(grdCash, LoadCashTable(ResourceReader.ReadInt32(15652) <> 0, ResourceReader.ReadInt32(15656)))
                        ConfigureCashGrid()
                        FormRefresher.Invoke(Me)
                    End If
                Catch ex As Exception
                    MessageBoxShower.Invoke(DayHolder.InvokeStatic(StringTable2.GetString(31870), ExceptionMessageReader.Invoke(ex)), StringTable2.GetString(3688), ResourceReader.ReadInt32(15660), ResourceReader.ReadInt32(15664))
                End Try
            End If
        End If
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)
        ' For one stored key code, runs HandleBlankEvent and then sets Handled from a stored flag.
        If KeyCodeReader.Invoke(e) = ResourceReader.ReadInt32(15668) Then
            HandleBlankEvent(sender, e)
            KeyHandledSetter.Invoke(e, ResourceReader.ReadInt32(15672) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Always takes the LoadCashItems path, whatever the state of chkGroup. It ends by passing a
    ''' column found by name, together with a stored flag, to ReceiptPrinter2.
    ''' </summary>
    Private Sub ReloadCashItems(sender As Object, e As EventArgs) Handles itemSave.Click
        GridRefresher.Invoke(grvGrupoProduct)
        ListClearer.Invoke(GroupSummaryGetter.Invoke(grvGrupoProduct))
        GridBinder.Invoke(grdCash, LoadCashItems(ResourceReader.ReadInt32(15676) <> 0, ResourceReader.ReadInt32(15680)))
        ConfigureGridColumns()
        LayoutPerformer.Invoke(Me)
        ReceiptPrinter2.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(grvGrupoProduct), StringTable2.GetString(17178)), ResourceReader.ReadInt32(15684) <> 0)
    End Sub
End Class
