' Sets up the received-orders grid view: it turns on checkbox multi-row selection, rebuilds the
' columns in a fixed order, and applies read-only, grouping, sorting and font settings. Column
' captions come from the shared HEADERS array by index. Counts and amounts take their display
' format from NumericFormat_glbl(0). The steps must run in this order: columns are cleared, then
' added, and only then sorted by ReceiveDate, because that sort needs the column to exist.
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

Partial Public Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' تشكيل شبكة عرض بيانات أوامر الاستلام
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitializeReceivedGrid()

        ' Each row gets a checkbox so several orders can be ticked at once, and the header
        ' checkbox ticks or clears all of them.
        grdViewReceivedOrders.OptionsSelection.MultiSelect = True
        grdViewReceivedOrders.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        grdViewReceivedOrders.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DefaultBoolean.True

        Dim col As New GridColumn
        ' Clearing first keeps repeated calls from piling up duplicate columns, and each AddField
        ' below appends a column, so the order of the calls is the display order.
        grdViewReceivedOrders.Columns.Clear()

        ' AddField binds the column by field name to the data source, and this caption is literal
        ' text, not a HEADERS entry.
        col = grdViewReceivedOrders.Columns.AddField("OrderID")                 ' رقم الأمر
        col.Caption = "OrderID"
        col.UnboundType = UnboundColumnType.Integer
        grdViewReceivedOrders.Columns.IndexOf(col)
        col.Visible = True

        col = grdViewReceivedOrders.Columns.AddField("OrderDate")               ' تاريخ الأمر
        col.Name = "OrderDate"
        ' A HEADERS index outside the array's bounds would throw here, during setup.
        col.Caption = HEADERS(170)
        col.UnboundType = UnboundColumnType.DateTime
        col.Visible = True

        col = grdViewReceivedOrders.Columns.AddField("StoreID")
        col.Name = "StoreID"
        col.Caption = HEADERS(171)
        col.UnboundType = UnboundColumnType.Integer
        col.Visible = True

        col = grdViewReceivedOrders.Columns.AddField("VendorRef")
        col.Caption = "VendorRef"
        ' Only the second assignment takes effect, so the header shows the HEADERS text.
        col.Caption = HEADERS(178)
        col.UnboundType = UnboundColumnType.String
        col.Visible = True

        col = grdViewReceivedOrders.Columns.AddField("ItemsCount")
        With col
            .Caption = HEADERS(328)
            .UnboundType = UnboundColumnType.Integer
            .DisplayFormat.FormatType = FormatType.Numeric
            ' Counts and the two money columns below share this same format string.
            .DisplayFormat.FormatString = NumericFormat_glbl(0)
            .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            grdViewReceivedOrders.Columns.IndexOf(col)
            col.Visible = True
        End With

        col = grdViewReceivedOrders.Columns.AddField("TotalValue")
        With col
            .Caption = HEADERS(64)
            .UnboundType = UnboundColumnType.Decimal
            .DisplayFormat.FormatType = FormatType.Numeric
            .DisplayFormat.FormatString = NumericFormat_glbl(0)
            .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            grdViewReceivedOrders.Columns.IndexOf(col)
            col.Visible = True
        End With

        col = grdViewReceivedOrders.Columns.AddField("TransportFees")
        With col
            .Caption = HEADERS(17)
            .UnboundType = UnboundColumnType.Decimal
            .DisplayFormat.FormatType = FormatType.Numeric
            .DisplayFormat.FormatString = NumericFormat_glbl(0)
            .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            ' Aligns this column's header text as well as its cells.
            .AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
            col.Visible = True
        End With

        col = grdViewReceivedOrders.Columns.AddField("ReceiveDate")
        col.Caption = HEADERS(20)
        col.UnboundType = UnboundColumnType.DateTime
        col.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
        col.Visible = True

        ' DirectCast throws InvalidCastException if the grid's MainView is not a GridView.
        Dim oView As GridView = DirectCast(grdReceivedOrders.MainView, GridView)
        With oView
            ' Editing is off, but ticking rows through the checkbox selector still works.
            .OptionsBehavior.Editable = False                           ' خلية للقراءة فقط
            ' Columns keep their own widths, and a horizontal scrollbar appears instead of
            ' squeezing them to fit.
            .OptionsView.ColumnAutoWidth = False
            .OptionsCustomization.AllowGroup = True
            .OptionsCustomization.AllowSort = True
        End With

        With grdViewReceivedOrders
            ' Looks the column up by field name, so ReceiveDate must have been added above, and
            ' the newest receipts are listed first.
            .Columns("ReceiveDate").SortOrder = ColumnSortOrder.Descending
            .Appearance.HeaderPanel.Font = New Font("Times New Roman", 10, FontStyle.Regular)
            .ColumnPanelRowHeight = 30
            .RowHeight = 22
            .Appearance.Row.Font = New Font("Times New Roman", 10, FontStyle.Regular)
            .Appearance.GroupRow.Font = New Font("Times New Roman", 10, FontStyle.Regular)
            .Appearance.FooterPanel.Font = New Font("Times New Roman", 10)
            .Appearance.GroupFooter.Font = New Font("Times New Roman", 10)
            .Appearance.GroupPanel.Font = New Font("Times New Roman", 10)
            ' The footer, together with always-visible group footers below, gives summaries a
            ' place to show.
            .OptionsView.ShowFooter = True
            .Appearance.HeaderPanel.TextOptions.WordWrap = WordWrap.NoWrap
            .OptionsBehavior.AlignGroupSummaryInGroupRow = DefaultBoolean.True
            .OptionsBehavior.AllowPixelScrolling = DefaultBoolean.True
            ' Groups made by dragging headers into the group panel start out expanded.
            .OptionsBehavior.AutoExpandAllGroups = True
            ' With the focus rectangle and focused-cell styling turned off, the focused row is
            ' highlighted as a whole rather than a single cell.
            .FocusRectStyle = DrawFocusRectStyle.None
            .Appearance.FocusedRow.Options.UseFont = True
            .OptionsSelection.EnableAppearanceFocusedCell = False
            .OptionsView.ShowGroupPanel = True
            .OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
        End With
    End Sub

End Class
