' Runs a date-range search on the invoice form and shows the result in gridM10. The SQL select is
' built from the invoice table name and both date editors, then passed to
' _database.GetSingleValue_II, whose Long result fills lblTotalRecords. After the data loads, the
' detail view's columns are captioned, hidden, formatted and aligned, and both views are made
' read-only before printing is enabled. Any exception goes to a message box and leaves the grid as
' far as setup got.
Imports Support

Partial Public Class frmInvBillMain
    Inherits System.Windows.Forms.Form

    Private Sub SearchByDate(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchDate.Click
        Dim nIndex01 As Long
        Dim grvDetailView As DevExpress.XtraGrid.Views.Grid.GridView

        ' Both editor values pass through FormatDateForSql before concatenation; the text sits in
        ' the shared DatabaseModule.SqlText, which the fetch call below reads.
        DatabaseModule.SqlText = "select * from " & RecordStore.Defaults.InvoiceTable.ToString() & "" & Me.FormatDateForSql(dteFromDate.EditValue) & "" & Me.FormatDateForSql(dteToDate.EditValue) & ""

        Try
            ' Clearing the columns and unbinding gridM10 before ConfigureGridColumns drops the
            ' previous search's layout, so the new result set builds its own columns.
            grv_gdn_invoice_dtl.Columns.Clear()
            gridM10.DataSource = Nothing
            ConfigureGridColumns()

            ' The shared connection is opened only when closed and is not closed here, so it stays
            ' open for later calls.
            If DatabaseModule.Connection.State = ConnectionState.Closed Then
                DatabaseModule.Connection.Open()
            End If

            nIndex01 = _database.GetSingleValue_II(DatabaseModule.SqlText, "fk_gdn_invoice_mst_id", gridM10)

            ' A zero result blanks the label instead of showing a count of zero.
            If nIndex01 <> 0 Then
                lblTotalRecords.Text = "" & Format(nIndex01, "") & ""
            Else
                lblTotalRecords.Text = ""
            End If

            ' Columns are addressed by position, so the query must return at least nine columns in
            ' this order; fewer makes Columns(n) throw, which lands in the Catch. Columns 0 and 5
            ' are hidden, 3 and 4 display as dates, and 6 to 8 as right-aligned numbers.
            With grv_gdn_invoice_dtl
                .Columns(0).Caption = ""
                .Columns(0).Visible = False
                .Columns(1).Caption = ""
                .Columns(2).Caption = ""
                .Columns(3).Caption = ""
                .Columns(3).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                .Columns(3).DisplayFormat.FormatString = ""
                .Columns(4).Caption = ""
                .Columns(4).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                .Columns(4).DisplayFormat.FormatString = ""
                .Columns(5).Caption = ""
                .Columns(5).Visible = False
                .Columns(6).Caption = ""
                .Columns(6).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                .Columns(6).DisplayFormat.FormatString = ""
                .Columns(7).Caption = ""
                .Columns(7).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                .Columns(7).DisplayFormat.FormatString = ""
                .Columns(8).Caption = ""
                .Columns(8).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                .Columns(8).DisplayFormat.FormatString = ""
                .Columns(6).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                .Columns(6).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                .Columns(7).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                .Columns(7).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                .Columns(8).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                .Columns(8).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

                Me.Refresh()

                ' CType throws if gridM10's MainView is not a GridView, which the Catch reports.
                grvDetailView = CType(gridM10.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                ' DefaultFont is a process-wide default, so it also affects DevExpress appearances
                ' created later in other forms.
                DevExpress.Utils.AppearanceObject.DefaultFont = New Font("", 8.25F)

                With grvDetailView
                    .OptionsBehavior.Editable = False
                    .OptionsView.ShowGroupPanel = False
                    .OptionsCustomization.AllowGroup = False
                    .OptionsCustomization.AllowFilter = False
                End With

                With grv_gdn_invoice_dtl
                    .IndicatorWidth = 30
                    .RowHeight = 20
                    .OptionsView.ShowFooter = True
                    .Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                    .OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
                    .OptionsBehavior.ReadOnly = True
                    .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
                    .Appearance.FocusedRow.Options.UseFont = True
                    .OptionsSelection.EnableAppearanceFocusedCell = False
                    .OptionsView.ColumnAutoWidth = False
                    .OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
                End With

                grv_gdn_invoice_dtl.OptionsSelection.MultiSelect = False
                ' Reached only when every step above succeeds, so an exception leaves Print in its
                ' previous state.
                btnPrint.Enabled = True
            End With

        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly)
        End Try

    End Sub

End Class
