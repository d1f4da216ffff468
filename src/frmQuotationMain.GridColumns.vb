' Builds the columns of GridView3, the grid that shows one row of totals per group on the
' quotation form. Row selection works through the row indicator, and several rows can be selected
' at once. Fifteen unbound columns are added in display order 0 to 14: a check column, then
' product count, quantity, price and amount totals, with four read-only alignment columns in
' between. Captions come from the translation lookup, and each column's visibility comes from a
' SetupProgramValue flag. After the columns exist, the method sets their summary formats, the
' group rows and the print options.
Imports Support
Imports BelriRia.BaseFunctions
Imports DevExpress.XtraPrinting
Imports System.Management
Imports System.Math
Imports DevExpress.Utils
Imports BelriRia.CurrencyConversion
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Menu

Partial Public Class frmQuotationMain
    Inherits Form

    ''' <summary>
    ''' All columns are created at run time in this method, so it must run before any code that
    ''' looks up GridView3 columns by field name, including the lookups at the end of this method.
    ''' </summary>
    Private Sub ConfigureGridColumns()
        ' With the indicator enabled and RowSelect multi-selection on, clicking the row indicator
        ' selects whole rows. PrintSelectedRowsOnly at the end of this method then limits printing
        ' to those rows.
        GridView3.OptionsSelection.UseIndicatorForSelection = True
        GridView3.OptionsSelection.MultiSelect = True
        GridView3.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        GridView3.OptionsBehavior.SmartVertScrollBar = True
        Dim col As GridColumn
        ' The check column is given a Name but no FieldName. Every later column has a FieldName,
        ' which is how the Columns("...") indexer below finds them. This column is editable even
        ' though the total columns below cannot take focus.
        col = GridView3.Columns.Add()
        col.Name = "colCheck"
        col.VisibleIndex = 0
        col.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        col.ColumnEdit = Me.RepositoryItemCheckEdit1
        col.OptionsColumn.AllowEdit = True

        col = GridView3.Columns.Add()
        col.Caption = _objTranslation.GetStringEx(App.DB.Translation, ApplicationModule.PublicModules.prodno)  '  "No Of Product(s)"
        col.FieldName = "No_Of_Products"
        col.VisibleIndex = 1
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.OptionsColumn.AllowFocus = False
        ' SetupProgramValue is used here as a Boolean, so each setup flag decides whether its
        ' column starts shown or hidden.
        col.Visible = SetupProgramValue("ShowNoOfProduct")

        col = GridView3.Columns.Add()
        col.Caption = _objTranslation.GetStringEx(App.DB.Translation, ApplicationModule.PublicModules.lblGroupQty) ' ("Total Qty")
        col.FieldName = "G_Qty"
        col.VisibleIndex = 2
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.OptionsColumn.AllowFocus = False
        col.Visible = SetupProgramValue("ShowField2")

        col = GridView3.Columns.Add()
        col.Caption = _objTranslation.GetStringEx(App.DB.Translation, ApplicationModule.PublicModules.labelGroupPrice) ' "Total Price"
        col.FieldName = "G_Price"
        col.VisibleIndex = 3
        col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        col.OptionsColumn.AllowFocus = False
        col.Visible = SetupProgramValue("ShowField3")

        col = GridView3.Columns.Add()
        col.Caption = _objTranslation.GetStringEx(App.DB.Translation, ApplicationModule.PublicModules.labelGQP) '"Total Qty X Price"
        col.FieldName = "G_QxP"
        col.VisibleIndex = 4
        col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        col.OptionsColumn.AllowFocus = False
        col.Visible = SetupProgramValue("ShowField4")

        ' The alignment columns are integer, read-only, edited through RepoCmbAlingmt and left out
        ' of the customization form. As a result, the user cannot bring them back from the column
        ' chooser; only their setup flag controls whether they appear.
        col = GridView3.Columns.Add()
        col.Name = "colATR_columnAlignment6"
        col.FieldName = "ATR_columnAlignment6"
        col.ColumnEdit = Me.RepoCmbAlingmt
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.VisibleIndex = 5
        col.OptionsColumn.AllowFocus = False
        col.OptionsColumn.ShowInCustomizationForm = False
        col.OptionsColumn.ReadOnly = True
        col.Visible = SetupProgramValue("ShowField5")

        col = GridView3.Columns.Add()
        col.Caption = _objTranslation.GetStringEx(App.DB.Translation, ApplicationModule.PublicModules.labelDisTotQuantityPrice) '"Total System Discount"
        col.FieldName = "G_TDiscount"
        col.VisibleIndex = 6
        col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        col.OptionsColumn.AllowFocus = False
        col.Visible = SetupProgramValue("ShowField6")

        col = GridView3.Columns.Add()
        col.Name = "colATR_columnAlignment7"
        col.FieldName = "ATR_columnAlignment7"
        col.ColumnEdit = Me.RepoCmbAlingmt
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.VisibleIndex = 7
        col.OptionsColumn.AllowFocus = False
        col.OptionsColumn.ShowInCustomizationForm = False
        col.OptionsColumn.ReadOnly = True
        col.Visible = SetupProgramValue("ShowField7")

        col = GridView3.Columns.Add()
        col.Caption = _objTranslation.GetStringEx(App.DB.Translation, ApplicationModule.PublicModules.labelQPQD) '"Total Qty x Price - Discount"
        col.FieldName = "G_QxP_D"
        col.VisibleIndex = 8
        col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        col.OptionsColumn.AllowFocus = False
        col.Visible = SetupProgramValue("ShowField8")

        col = GridView3.Columns.Add()
        col.Name = "colATR_columnAlignment8"
        col.FieldName = "ATR_columnAlignment8"
        col.ColumnEdit = Me.RepoCmbAlingmt
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.VisibleIndex = 9
        col.OptionsColumn.AllowFocus = False
        col.OptionsColumn.ShowInCustomizationForm = False
        col.OptionsColumn.ReadOnly = True
        col.Visible = SetupProgramValue("ShowField9")

        ' This column and the alignment column after it both use the negated IsBeforeVatVisible
        ' flag. For example, when the flag is True, both columns are hidden, and when it is False,
        ' both are shown.
        col = GridView3.Columns.Add()
        col.Caption = _objTranslation.GetStringEx(App.DB.Translation, ApplicationModule.PublicModules.LBLTOTALHTCA) '"Total Before Vat"
        col.FieldName = "G_THVA"
        col.VisibleIndex = 10
        col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        col.OptionsColumn.AllowFocus = False
        col.Visible = Not SetupProgramValue("IsBeforeVatVisible")

        col = GridView3.Columns.Add()
        col.Name = "colATR_columnAlignment9"
        col.FieldName = "ATR_columnAlignment9"
        col.ColumnEdit = Me.RepoCmbAlingmt
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.VisibleIndex = 11
        col.OptionsColumn.AllowFocus = False
        col.OptionsColumn.ShowInCustomizationForm = False
        col.OptionsColumn.ReadOnly = True
        col.Visible = Not SetupProgramValue("IsBeforeVatVisible")

        col = GridView3.Columns.Add()
        col.Caption = _objTranslation.GetStringEx(App.DB.Translation, ApplicationModule.PublicModules.labelLabelNetPrice)  ' "Total VAT"
        col.FieldName = "G_VAT"
        col.VisibleIndex = 12
        col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        col.OptionsColumn.AllowFocus = False
        col.Visible = SetupProgramValue("ShowField12")

        col = GridView3.Columns.Add()
        col.Name = "colATR_columnAlignment10"
        col.FieldName = "ATR_columnAlignment10"
        col.ColumnEdit = Me.RepoCmbAlingmt
        col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        col.VisibleIndex = 13
        col.OptionsColumn.AllowFocus = False
        col.OptionsColumn.ShowInCustomizationForm = False
        col.OptionsColumn.ReadOnly = True
        col.Visible = SetupProgramValue("ShowField13")


        ' G_TTTC takes the last visible index, 14, so the columns run from 0 through 14 in the
        ' order they were added.
        col = GridView3.Columns.Add()
        col.Caption = _objTranslation.GetStringEx(App.DB.Translation, _objTranslation.GetStringEx(App.DB.Translation, ApplicationModule.PublicModules.labellabelTotatTTC))
        col.FieldName = "G_TTTC"
        col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        col.OptionsColumn.AllowFocus = False
        col.VisibleIndex = 14
        col.Visible = SetupProgramValue("ShowField14")


        ' Each listed combo is filled with Boolean choices through FillComboWithBoolean.
        FillComboWithBoolean(Me.CmbCartonQtyVisible)
        FillComboWithBoolean(Me.CmbTotalHTVisible)
        FillComboWithBoolean(Me.CmbDiscountVisible)
        FillComboWithBoolean(Me.CmbCartonQtyVisible)

        ' Columns("...") looks a column up by FieldName, so each name here must match a FieldName
        ' set above. If a name has no match, the result is Nothing, and setting a property on it
        ' fails at run time.
        GridView3.Columns("G_QxP_D").OptionsColumn.ReadOnly = True
        ' Expands the group rows that exist when this line runs.
        GridView3.ExpandAllGroups()
        ' Quantity totals are shown as raw integers. The decimal totals use n2, so a sum of 1234.5
        ' appears as 1,234.50 under a culture that uses comma grouping.
        GridView3.Columns("G_Qty").SummaryItem.DisplayFormat = "{0}"
        GridView3.Columns("G_Price").SummaryItem.DisplayFormat = "{0:n2} "
        GridView3.Columns("G_QxP").SummaryItem.DisplayFormat = "{0:n2}"
        GridView3.Columns("G_TDiscount").SummaryItem.DisplayFormat = "{0:n2}"
        GridView3.Columns("G_QxP_D").SummaryItem.DisplayFormat = "{0:n2}"
        GridView3.Columns("G_THVA").SummaryItem.DisplayFormat = "{0:n2}"

        GridView3.Columns("G_VAT").SummaryItem.DisplayFormat = "{0:n2}"
        GridView3.Columns("G_TTTC").SummaryItem.DisplayFormat = "{0:n2}"
        ' GroupSummary must already hold at least two items, or this index throws. Setting them to
        ' None stops the first two group summaries from being calculated.
        GridView3.GroupSummary.Items(0).SummaryType = DevExpress.Data.SummaryItemType.None
        GridView3.GroupSummary.Items(1).SummaryType = DevExpress.Data.SummaryItemType.None
        ' Group rows are made 48 pixels tall.
        GridView3.GroupRowHeight = 48

        ' No focus rectangle is drawn around the focused cell, so the selected rows carry the
        ' visual highlight.
        GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        GridView3.OptionsPrint.PrintSelectedRowsOnly = True
    End Sub

End Class
