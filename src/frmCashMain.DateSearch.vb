' Loads bills in the date range picked on the form, joined with their party rows, into the bill
' browse grid, keeping only bills whose SBillCreate equals the product browse flag. The query text
' goes into the shared DatabaseModule.SqlText, the grid is reset and rebuilt, and the shared
' connection is opened on demand before the data-access call fills the grid and returns a row
' count. The count label, column captions, formats and read-only behaviour are set afterwards, and
' any exception is shown in a message box.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports BelriRia.clsDataBase
Imports Support
Partial Public Class frmCashMain
    Inherits System.Windows.Forms.Form
#Region "Function"

    Sub SearchByDate() Handles btnSearchDate.Click
        Dim num As Long
        ' Both ends of the range are inclusive because the query uses >= and <=, and rows come
        ' back ordered by bill number.
        DatabaseModule.SqlText = "SELECT * FROM PartyMst with(nolock) Inner Join BillMst with(nolock) ON BillMst.ACID = PartyMst.ACID WHERE BILLMST.SBillCreate = " & CStr(RecordStore.Product.PBrowseFlag) & " AND BillMst.PBillDate >= '" & StringDateHelpers.FormatDateLong(dtpFromDate.Value) & "' AND BillMst.PBillDate <= '" & StringDateHelpers.FormatDateLong(dtpToDate.Value) & "' ORDER BY BillMst.PBillNO"
        Try
            ' Columns and data source are cleared before ConfigureGridColumns runs, so an earlier
            ' search's columns do not carry into this one.
            View_BillBrowse.Columns.Clear()
            grid_BillBrowse.DataSource = Nothing
            ConfigureGridColumns()
            If DatabaseModule.Connection.State = ConnectionState.Closed Then
                DatabaseModule.Connection.Open()
            End If
            num = Me._dataBase.SearchByDateBill_WithOBJ(DatabaseModule.SqlText, "BillMst", grid_BillBrowse)
            ' A count of 1234, for example, reads "Total 1,234 Record(s) Found".
            If num <> 0 Then
                lblRecordCount.Text = "Total " & Format(num, "#,##0") & " Record(s) Found"
            Else
                lblRecordCount.Text = "No Record Found"
            End If
            ' The info label is placed 10 pixels right of the count label, because that label's
            ' width changes with its text.
            lblSearchInfo.Left = lblRecordCount.Left + lblRecordCount.Width + 10
            With Me.View_BillBrowse
                ' Columns are addressed by position, so at least eleven columns must exist in this
                ' order, or an exception ends the layout partway.
                .Columns(0).Caption = "Bill No"
                .Columns(1).Visible = False
                .Columns(2).Caption = "Party Name"
                .Columns(3).Visible = False
                .Columns(4).Caption = "Address"
                .Columns(5).Caption = "City"
                .Columns(6).Caption = "Bill Date"
                .Columns(6).DisplayFormat.FormatType = FormatType.DateTime
                .Columns(6).DisplayFormat.FormatString = "dd/MM/yyyy"
                .Columns(7).Caption = "Due Date"
                .Columns(7).DisplayFormat.FormatType = FormatType.Custom
                .Columns(7).DisplayFormat.FormatString = "dd/MM/yyyy"
                .Columns(8).Caption = "Gross Amount"
                .Columns(8).DisplayFormat.FormatType = FormatType.Numeric
                .Columns(8).DisplayFormat.FormatString = "#,##0.00"
                .Columns(9).Caption = "Tax Amount"
                .Columns(10).Caption = "Net Amount"
                .Columns(10).DisplayFormat.FormatType = FormatType.Numeric
                ' "n2" shows two decimals with culture group separators, so net amount looks like
                ' gross amount's "#,##0.00".
                .Columns(10).DisplayFormat.FormatString = "n2"
                .Columns(8).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                .Columns(8).AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                .Columns(9).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                .Columns(9).AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                .Columns(10).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                .Columns(10).AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                Me.Refresh()
                ' If MainView is not a GridView, the cast throws, and the handler below catches
                ' it.
                With DirectCast(Me.grid_BillBrowse.MainView, GridView)
                    .OptionsBehavior.Editable = False
                    .OptionsView.ShowGroupPanel = False
                    .OptionsCustomization.AllowGroup = False
                    .OptionsCustomization.AllowFilter = True
                End With
                With Me.View_BillBrowse
                    .RowHeight = 22
                    .ColumnPanelRowHeight = 30
                    .OptionsView.ColumnAutoWidth = False
                    .Appearance.HeaderPanel.TextOptions.WordWrap = WordWrap.Wrap
                    .OptionsBehavior.AllowAddRows = DefaultBoolean.False
                    .OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
                    .OptionsBehavior.ReadOnly = True
                    .FocusRectStyle = DrawFocusRectStyle.RowFocus
                    .Appearance.FocusedRow.Options.UseBackColor = True
                    .OptionsSelection.MultiSelect = False
                    .OptionsView.ShowFooter = True
                    .OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
                End With
                Me.View_BillBrowse.OptionsSelection.EnableAppearanceFocusedCell = False
                ' Printing is enabled only once the layout finishes, so an earlier exception
                ' leaves the button as it was.
                btnPrint.Enabled = True
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

End Class
