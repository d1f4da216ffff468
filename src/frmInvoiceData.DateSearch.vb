' Runs the invoice date search when the search button is clicked. It builds one query text from
' fixed string-table fragments and the two formatted date bounds, and stores it in the shared
' DatabaseModule.SqlText. It then clears the grid, rebuilds its columns and binds the query result
' to gcInvoices. The value the binder returns chooses the lblStatus text. After binding, the
' gvInvoices view is styled in a fixed order: per-column texts, formats and alignment first, then
' view-wide options, fonts and row layout.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmInvoiceData
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the rows between dateFrom and dateTo into gcInvoices, shows the outcome in
    ''' lblStatus, then sets column and view display options. Exceptions raised inside the Try
    ''' go with their message to StyledMsgBoxShower.Execute.
    ''' </summary>
    Private Sub LoadInvoiceData(sender As System.Object, e As System.EventArgs) Handles btnSearchDate.Click

        ' Holds the Long returned by GridDataSetBinder. It is both tested to pick the status text
        ' and embedded in that text.
        Dim queryResult As Long
        Dim mainView As GridView
        Dim view As GridView
        ' The array size and every slot index come from resource reads. The position of each
        ' fragment in the joined text therefore follows those indexes, not the order of these
        ' assignments.
        Dim sqlParts As String() = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(56716))
        sqlParts(ResourceReader.ReadInt32(56720)) = StringTable2.GetString(106048)
        sqlParts(ResourceReader.ReadInt32(56724)) = SelfHolder007.Execute(RecordStore.Defaults.Value)
        sqlParts(ResourceReader.ReadInt32(56728)) = StringTable2.GetString(33667)
        ' dateFrom and dateTo pass through the same InstanceHolder115 and
        ' InvoiceDataSqlDateFormatter steps, so both bounds are rendered alike. The fragments
        ' around them are fixed strings.
        sqlParts(ResourceReader.ReadInt32(56732)) = InvoiceDataSqlDateFormatter.Invoke(Me, InstanceHolder115.Invoke(dateFrom))
        sqlParts(ResourceReader.ReadInt32(56736)) = StringTable2.GetString(29784)
        sqlParts(ResourceReader.ReadInt32(56740)) = InvoiceDataSqlDateFormatter.Invoke(Me, InstanceHolder115.Invoke(dateTo))
        sqlParts(ResourceReader.ReadInt32(56744)) = StringTable2.GetString(29799)
        ' The joined text goes into shared module state. It is built before the Try, so an
        ' exception from these steps reaches the caller instead of the message box below.
        DatabaseModule.SqlText = SharedHolder031.Execute(sqlParts)
        Try
            ' The view's list is cleared and the grid's source reset before the query runs. If the
            ' query then throws, the grid is left empty rather than showing the previous search.
            ListClearer.Invoke(UnitHolder.Invoke(gvInvoices))
            GridBinder.Invoke(gcInvoices, NothingHolder.Payload)
            InitializeGridColumns()
            ' ConnectionOpener is called on the connection only when its state matches the compared
            ' value, and always before the query uses that connection.
            If ConnectionStateReader.Invoke(DatabaseModule.Connection) = ResourceReader.ReadInt32(56748) Then
                ConnectionOpener.Invoke(DatabaseModule.Connection)
            End If
            ' Runs the stored SqlText against _dataBase with a fixed string argument and binds the
            ' result into gcInvoices. Its Long return value feeds the status branch below.
            queryResult = GridDataSetBinder.Invoke(_dataBase, DatabaseModule.SqlText, StringTable2.GetString(35925), gcInvoices)
            ' The inner If turns the first comparison into 1 or 0, and that flag is compared with
            ' a second resource value. For example, if the first test holds, the flag is 1, and
            ' the message with the number appears only when the second value also reads 1.
            If If(queryResult = ResourceReader.ReadInt32(56752), 1, 0) = ResourceReader.ReadInt32(56756) Then
                ' InstanceHolder095 joins three pieces. The middle piece is queryResult formatted
                ' by SlotHolder026 with a fixed string.
                ControlTextSetter.Invoke(lblStatus, InstanceHolder095.Execute(StringTable2.GetString(29531), SlotHolder026.Execute(queryResult, StringTable2.GetString(35940)), StringTable2.GetString(35949)))
            Else
                ControlTextSetter.Invoke(lblStatus, StringTable2.GetString(35966))
            End If

            view = gvInvoices
            ' Each column is fetched from the view by a resource index through Holder1032.
            ' ProtectedSelfHolder090 then gives it a string and ReceiptPrinter2 a Boolean. Because
            ' lookups go by index, these lines depend on the column set built by
            ' InitializeGridColumns and the binding above.
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56760)), StringTable2.GetString(27322))
            ReceiptPrinter2.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56764)), CBool(ResourceReader.ReadInt32(56768)))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56772)), StringTable2.GetString(27341))
            ReceiptPrinter2.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56776)), CBool(ResourceReader.ReadInt32(56780)))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56784)), StringTable2.GetString(27379))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56788)), StringTable2.GetString(27431))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56792)), StringTable2.GetString(12823))
            ' Display formats are set in pairs, first the format type and then the format string.
            ' This pair and the one at 55–56 use the same format string.
            FormatTypeSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56796))), ResourceReader.ReadInt32(56800))
            FormatStringSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56804))), StringTable2.GetString(22572))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56808)), StringTable2.GetString(36003))
            FormatTypeSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56812))), ResourceReader.ReadInt32(56816))
            FormatStringSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56820))), StringTable2.GetString(22572))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56824)), StringTable2.GetString(85227))
            ProtectedSelfHolder090.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56828)), StringTable2.GetString(13209))
            FormatTypeSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56832))), ResourceReader.ReadInt32(56836))
            FormatStringSetter.Invoke(DisplayFormatGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56840))), StringTable2.GetString(40076))
            ' Header and cell alignment are set separately on the same kind of column lookup, so a
            ' header can be aligned differently from its cells.
            HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(HeaderAppearanceGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56844)))), ResourceReader.ReadInt32(56848))
            HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56852)))), ResourceReader.ReadInt32(56856))
            HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(HeaderAppearanceGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56860)))), ResourceReader.ReadInt32(56864))
            HorizontalAlignmentSetter.Invoke(TextOptionsReader.Invoke(CellAppearanceGetter.Invoke(Holder1032.Invoke(UnitHolder.Invoke(view), ResourceReader.ReadInt32(56868)))), ResourceReader.ReadInt32(56872))
            ' FormRefresher runs on the form after the column settings and before mainView is read
            ' from gcInvoices.
            FormRefresher.Invoke(Me)
            ' The main view is read back from gcInvoices after the refresh and cast to a GridView.
            ' The four options that follow apply to that view, while the block below works on the
            ' gvInvoices field.
            mainView = GridViewDirectCaster.CastToGridView(MainViewGetter.Invoke(gcInvoices))
            ' Every font in this method uses the family from string 538. Only the sizes and,
            ' through FontFactory, a style value differ.
            DefaultAppearanceFontSetter.Create(SharedHolder015.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(56876)))

            ColumnAutoWidthSetter.Invoke(ViewOptionsReader.Invoke(mainView), CBool(ResourceReader.ReadInt32(56880)))
            GroupPanelShowSetter.Invoke(ProtectedSelfHolder123.Invoke(mainView), CBool(ResourceReader.ReadInt32(56884)))
            FooterMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(mainView), CBool(ResourceReader.ReadInt32(56888)))
            ColumnMenuFlagSetter.Invoke(MenuOptionsReader.Invoke(mainView), CBool(ResourceReader.ReadInt32(56892)))

            ' view is reassigned to gvInvoices, so the following options go to the field's view
            ' even when it is not the grid's main view.
            view = gvInvoices
            IndicatorWidthSetter.Invoke(view, ResourceReader.ReadInt32(56896))
            GridViewRowHeightSetter.Invoke(view, ResourceReader.ReadInt32(56900))
            ' Header and footer fonts go through FontFactory with a third style argument. The
            ' focused, selected and group row fonts below use the two-argument SharedHolder015.
            AppearanceFontSetter.Invoke(HeaderPanelAppearanceReader.Invoke(InstanceHolder092.Invoke(view)), FontFactory.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(56904), ResourceReader.ReadInt32(56908)))
            AppearanceFontSetter.Invoke(FooterAppearanceGetter.Invoke(InstanceHolder092.Invoke(view)), FontFactory.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(56912), ResourceReader.ReadInt32(56916)))
            AppearanceFontSetter.Invoke(FocusedRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(view)), SharedHolder015.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(56920)))
            AppearanceFontSetter.Invoke(SelectedRowAppearanceReader.Invoke(InstanceHolder092.Invoke(view)), SharedHolder015.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(56924)))
            AppearanceFontSetter.Invoke(GroupRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(view)), SharedHolder015.Execute(StringTable2.GetString(538), ResourceReader.ReadSingle(56928)))
            RowIndicatorFlagSetter.Invoke(ProtectedSelfHolder123.Invoke(view), CBool(ResourceReader.ReadInt32(56932)))
            WordWrapSetter.Invoke(TextOptionsReader.Invoke(RowAppearanceGetter.Invoke(InstanceHolder092.Invoke(view))), ResourceReader.ReadInt32(56936))
            VerticalLinesSetter.Invoke(ViewOptionsReader.Invoke(view), ResourceReader.ReadInt32(56940))
            HorizontalLinesSetter.Invoke(ViewOptionsReader.Invoke(view), ResourceReader.ReadInt32(56944))
            RowAutoHeightSetter.Invoke(ViewOptionsReader.Invoke(view), CBool(ResourceReader.ReadInt32(56948)))
            FocusRectStyleSetter.Invoke(view, ResourceReader.ReadInt32(56952))
            ' Only the UseFont flag of the even-row appearance is changed here. No font is
            ' assigned to it in this method.
            UseFontSetter.Invoke(AppearanceOptionsReader.Invoke(EvenRowAppearanceGetter.Invoke(InstanceHolder092.Invoke(view))), CBool(ResourceReader.ReadInt32(56956)))
            FocusedCellAppearanceSetter.Invoke(SelectionOptionsReader.Invoke(view), CBool(ResourceReader.ReadInt32(56960)))
            FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Invoke(view), CBool(ResourceReader.ReadInt32(56964)))
            ' These are the last styling steps. An exception anywhere in the Try skips everything
            ' after the failing line, so the grid can be left partly styled.
            GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(view), ResourceReader.ReadInt32(56968))

        Catch ex As System.Exception
            ' Any exception inside the Try, from the query, binding or styling, is shown through
            ' its message with a resource-chosen style value. Execution then leaves the method.
            StyledMsgBoxShower.Execute(ExceptionMessageReader.Invoke(ex), ResourceReader.ReadInt32(56972), NothingHolder.Payload)
        End Try
    End Sub

End Class
