' Builds the column layout and display options for the receipt-details grid view.
' InitializeColumns creates twenty-two typed columns on GVReceiptDetails in left-to-right order.
' It then configures a read-only view with multi-row selection, a footer and no group panel. It
' works only through the view field declared here, so that view must already exist before the
' method runs. Calling it twice would add a second set of columns, because nothing clears the
' collection first.
Imports DevExpress.XtraGrid.Views.Grid
Partial Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The view whose Columns collection and options InitializeColumns fills; WithEvents allows
    ''' Handles clauses in the partial class to react to its events.
    ''' </summary>
    Friend WithEvents GVReceiptDetails As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Grid control that hosts the view; no code in this file touches it directly.
    ''' </summary>
    Friend WithEvents GCReceiptDetails As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' Adds the columns one at a time and reuses col for each new GridColumn returned by
    ''' Columns.Add, so every property set after an Add applies only to the newest column.
    ''' VisibleIndex runs from 0 to 21 without gaps. Inserting a column means renumbering the ones
    ''' after it, or two columns will compete for the same position.
    ''' </summary>
    Private Sub InitializeColumns()
        Dim col As DevExpress.XtraGrid.Columns.GridColumn
        col = GVReceiptDetails.Columns.Add()
        ' No Caption is set here, so the header falls back to text the grid derives from
        ' FieldName. The same holds for No, Branch, Reference, Discount, Amount, CurrencyRate,
        ' Reconcile and CreditAmount.
        col.FieldName = "ID"
        ' Setting UnboundType marks the column as unbound and fixes its value type (Integer here),
        ' which the grid uses for sorting, filtering and formatting.
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.Visible = True
        col.VisibleIndex = 0

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "RecDate"
        col.Caption = "Receipt Date"
        col.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        col.Visible = True
        col.VisibleIndex = 1

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "Number"
        col.Caption = "Number"
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.Visible = True
        col.VisibleIndex = 2

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "EntryDate"
        col.Caption = "Entry Date"
        col.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        col.Visible = True
        col.VisibleIndex = 3

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "No"
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.Visible = True
        col.VisibleIndex = 4
        ' Money and counter columns like this one right-align both header and cells so their
        ' digits line up. ID, Number, dates, text and Boolean columns keep the default alignment.
        col.HeaderAlignment = DevExpress.Utils.HorzAlignment.Far
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "AccountName"
        col.Caption = "Account Name"
        col.UnboundType = DevExpress.Data.UnboundColumnType.String
        col.Visible = True
        col.VisibleIndex = 5

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "BankName"
        col.Caption = "Bank Name"
        col.UnboundType = DevExpress.Data.UnboundColumnType.String
        col.Visible = True
        col.VisibleIndex = 6

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "Branch"
        col.UnboundType = DevExpress.Data.UnboundColumnType.String
        col.Visible = True
        col.VisibleIndex = 7

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "Reference"
        col.UnboundType = DevExpress.Data.UnboundColumnType.String
        col.Visible = True
        col.VisibleIndex = 8

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "GrossTotal"
        col.Caption = "Gross Total"
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        col.Visible = True
        col.VisibleIndex = 9
        col.HeaderAlignment = DevExpress.Utils.HorzAlignment.Far
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "Discount"
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        col.Visible = True
        col.VisibleIndex = 10
        col.HeaderAlignment = DevExpress.Utils.HorzAlignment.Far
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "Amount"
        col.HeaderAlignment = DevExpress.Utils.HorzAlignment.Far
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        col.Visible = True
        col.VisibleIndex = 11

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "ReconcileDate"
        col.Caption = "Reconcile Date"
        col.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        col.Visible = True
        col.VisibleIndex = 12


        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "CurrencyName"
        col.Caption = "Currency Name"
        col.UnboundType = DevExpress.Data.UnboundColumnType.String
        col.Visible = True
        col.VisibleIndex = 13

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "CurrencyRate"
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        col.Visible = True
        col.VisibleIndex = 14
        col.HeaderAlignment = DevExpress.Utils.HorzAlignment.Far
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "CurrencyAmount"
        col.Caption = "Currency Amount"
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        col.Visible = True
        col.VisibleIndex = 15
        col.HeaderAlignment = DevExpress.Utils.HorzAlignment.Far
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

        col = GVReceiptDetails.Columns.Add()
        ' NeedReconcile and NeedDelete are Boolean, so the grid draws them as check boxes. Because
        ' the view is read-only, they show state but cannot be toggled in place.
        col.FieldName = "NeedReconcile"
        col.Caption = "Reconcile"
        col.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        col.Visible = True
        col.VisibleIndex = 16

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "Reconcile"
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        col.HeaderAlignment = DevExpress.Utils.HorzAlignment.Far
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        col.Visible = True
        col.VisibleIndex = 17


        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "NeedDelete"
        col.Caption = "Delete"
        col.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        col.Visible = True
        col.VisibleIndex = 18

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "CreditNumber"
        col.Caption = "Credit Number"
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.HeaderAlignment = DevExpress.Utils.HorzAlignment.Far
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        col.Visible = True
        col.VisibleIndex = 19


        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "CreditAmount"
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        col.Visible = True
        col.HeaderAlignment = DevExpress.Utils.HorzAlignment.Far
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        col.VisibleIndex = 20

        col = GVReceiptDetails.Columns.Add()
        col.FieldName = "NewCreditNo"
        col.Caption = "New CreditNo"
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.HeaderAlignment = DevExpress.Utils.HorzAlignment.Far
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        col.Visible = True
        col.VisibleIndex = 21


        ' ShowFooter reserves a footer band, although no column summaries are added in this
        ' method. GroupSummary is emptied so that groups carry no summaries either.
        GVReceiptDetails.OptionsView.ShowVertLines = True
        GVReceiptDetails.OptionsView.ShowFooter = True
        GVReceiptDetails.OptionsView.ShowGroupPanel = False
        GVReceiptDetails.OptionsView.ShowIndicator = False
        ' ReadOnly blocks in-cell editing for every column; AutoSelectAllInEditor only has an
        ' effect if an editor is ever opened.
        GVReceiptDetails.OptionsBehavior.ReadOnly = True
        GVReceiptDetails.OptionsSelection.EnableAppearanceFocusedRow = False
        GVReceiptDetails.OptionsSelection.EnableAppearanceFocusedCell = False
        GVReceiptDetails.OptionsBehavior.AutoSelectAllInEditor = True
        GVReceiptDetails.OptionsView.ShowAutoFilterRow = False
        ' With ColumnAutoWidth off, the twenty-two columns keep their own widths, and the view
        ' scrolls horizontally instead of squeezing them to fit.
        GVReceiptDetails.OptionsView.ColumnAutoWidth = False
        GVReceiptDetails.GroupSummary.Clear()
        GVReceiptDetails.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        ' MultiSelect in RowSelect mode lets the user select several whole rows at once, for
        ' example with Ctrl or Shift clicks.
        GVReceiptDetails.OptionsSelection.MultiSelect = True
        GVReceiptDetails.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect


        ' Focused-row and focused-cell highlighting are switched off, so focus shows only as the
        ' cell's focus rectangle. The white and black FocusedCell colours would apply only if
        ' EnableAppearanceFocusedCell were turned back on.
        GVReceiptDetails.FocusRectStyle = DrawFocusRectStyle.CellFocus
        GVReceiptDetails.Appearance.FocusedCell.BackColor = Color.White
        GVReceiptDetails.Appearance.FocusedCell.ForeColor = Color.Black
        GVReceiptDetails.OptionsSelection.EnableAppearanceFocusedCell = False
        GVReceiptDetails.OptionsSelection.EnableAppearanceFocusedRow = False
        ' Group footers stay visible whether a group is expanded or collapsed.
        GVReceiptDetails.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways

    End Sub

End Class
