' Sets up the bill grid GridView1: its editing and selection behaviour, the caption, type,
' visibility, editability and position of each bill-line column, and how group rows and footers
' are drawn. Each column is found by its field name, so every field named here must already be in
' GridView1.Columns when this runs, or ColumnByFieldName returns Nothing and the next assignment
' fails. Captions come either from dicLabelsStore, looked up by a numeric key, or from literal
' Greek text.
Imports BelriRia.CLS.Enumirator
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Partial Public Class frmInvBillMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid-wide editing uses DEFAULT_EDIT, and every column's AllowEdit below uses the same
    ''' constant. That keeps the view and its columns in agreement, so changing that one constant
    ''' turns editing on or off for the whole grid.
    ''' </summary>
    Private Sub ConfigureGridColumns()
        GridView1.OptionsBehavior.Editable = DEFAULT_EDIT
        GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        ' This width matters only when the check box selector column is shown, and this method
        ' does not turn that column on.
        GridView1.OptionsSelection.CheckBoxSelectorColumnWidth = 8
        ' Clicking the row indicator selects rows, which works together with the RowSelect
        ' multi-select mode set just above.
        GridView1.OptionsSelection.UseIndicatorForSelection = True
        ' One variable is reused for each column in turn. Each block sets the same five
        ' properties, and only the field name, caption and VisibleIndex change between blocks.
        Dim c As GridColumn

        c = GridView1.Columns.ColumnByFieldName("ItmName")
        c.Caption = dicLabelsStore(96471)
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        ' Setting VisibleIndex moves the column among the visible columns at that moment. When a
        ' later block asks for a slot that is already taken, the later column takes it and shifts
        ' the others along, so the order of these blocks affects the final layout.
        c.VisibleIndex = 27

        c = GridView1.Columns.ColumnByFieldName("NoOfItm1")
        c.Caption = "Σύνολο"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 29

        c = GridView1.Columns.ColumnByFieldName("NoOfItm2")
        c.Caption = dicLabelsStore(96490)
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 32

        c = GridView1.Columns.ColumnByFieldName("LineVal")
        c.Caption = dicLabelsStore(27406)
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 35

        c = GridView1.Columns.ColumnByFieldName("VatPercent")
        c.Caption = "ΦΠΑ %"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 36

        c = GridView1.Columns.ColumnByFieldName("LineDsc")
        ' The caption is the literal prefix joined to the looked-up label text, rather than the
        ' label text alone.
        c.Caption = "Κα " & dicLabelsStore(27431)
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 40

        c = GridView1.Columns.ColumnByFieldName("PriceNoVat")
        c.Caption = "Τιμή Μον Χ.Φ.Π.Α."
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 43

        c = GridView1.Columns.ColumnByFieldName("TotNoVat")
        c.Caption = "Σύν. Χ.Φ.Π.Α."
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 46

        c = GridView1.Columns.ColumnByFieldName("PriceVat")
        c.Caption = "Τιμή Μο ΦΠΑ"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 49

        c = GridView1.Columns.ColumnByFieldName("TotalNoVAT")
        c.Caption = "Γεν Συν. Χ.Φ.Π.Α Επι Πληθ"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 51

        c = GridView1.Columns.ColumnByFieldName("Currency")
        c.Caption = "Νόμισμα"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = False
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        ' Currency is hidden no matter what DEFAULT_COL_Visible holds, and a VisibleIndex of -1
        ' keeps it out of the visible order entirely.
        c.VisibleIndex = -1

        c = GridView1.Columns.ColumnByFieldName("APUSVal")
        c.Caption = "Αξία απαλλασσόμενη"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 15

        c = GridView1.Columns.ColumnByFieldName("ItemCode")
        c.Caption = "Κωδικός Είδους"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 1

        c = GridView1.Columns.ColumnByFieldName("ItmClass")
        c.Caption = "Κλάση Είδους"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 2

        ' This block uses its own variable c1 but sets the same properties as the others. The
        ' shared variable c is still used for the columns that follow.
        Dim c1 = GridView1.Columns.ColumnByFieldName("VatExVal")
        c1.Caption = "Ο.Φ.Α Επι Αξιας"
        c1.UnboundType = DevExpress.Data.UnboundColumnType.String
        c1.Visible = DEFAULT_COL_Visible
        c1.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c1.VisibleIndex = 27

        c = GridView1.Columns.ColumnByFieldName("VatExNum")
        c.Caption = "Ο.Φ.Α Επι Αριθμ"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 29

        c = GridView1.Columns.ColumnByFieldName("Stamp")
        c.Caption = "Χαρτόσημο"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 27

        c = GridView1.Columns.ColumnByFieldName("StampCode")
        c.Caption = "Κωδικός"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 26

        c = GridView1.Columns.ColumnByFieldName("StampPerc")
        c.Caption = "Ποσοστό %"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 28

        c = GridView1.Columns.ColumnByFieldName("StampAmount")
        c.Caption = "Ποσό"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 25

        c = GridView1.Columns.ColumnByFieldName("RecItem01")
        ' The empty caption leaves this column's header with no text, though the column still
        ' shows whenever DEFAULT_COL_Visible is true.
        c.Caption = ""
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 17

        c = GridView1.Columns.ColumnByFieldName("GroupCode")
        c.Caption = dicLabelsStore(27653)
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 4

        c = GridView1.Columns.ColumnByFieldName("CustomItem")
        c.Caption = "Πελατειακός Κωδικός"
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 3

        c = GridView1.Columns.ColumnByFieldName("ItemBarCode")
        c.Caption = dicLabelsStore(27653)
        c.UnboundType = DevExpress.Data.UnboundColumnType.String
        c.Visible = DEFAULT_COL_Visible
        c.OptionsColumn.AllowEdit = DEFAULT_EDIT
        c.VisibleIndex = 5

        ' The subtotal setting string is converted to an integer by ConvertToIntergerPipo, with 1
        ' passed as its second argument, and then cast to GroupFooterShowMode. For example, a
        ' result of 0 gives Hidden, 1 gives VisibleIfExpanded and 2 gives VisibleAlways.
        Dim sbs As GroupFooterShowMode = CType(ConvertToIntergerPipo(GlobalSettings.pStr_BillSubTotalShow, 1), GroupFooterShowMode)
        With GridView1
            ' The focused row gets a whole-row focus frame, and selected rows get a white
            ' background with dark blue text instead of the default highlight.
            .FocusRectStyle = DrawFocusRectStyle.RowFocus
            .Appearance.SelectedRow.BackColor = Color.White
            .Appearance.SelectedRow.ForeColor = Color.DarkBlue
            .WorkAreaMinWidth = 768
            .Appearance.HeaderPanel.Options.UseTextOptions = True
            ' Header text is left-aligned and not trimmed, so long Greek captions are not cut off
            ' with an ellipsis.
            .Appearance.HeaderPanel.TextOptions.Trimming = Trimming.None
            .Appearance.HeaderPanel.TextOptions.HAlignment = HorzAlignment.Near
            ' In the group row format, {1} is the grouped value and {2} is the group summary.
            ' Leaving out {0} means the column caption is not repeated on each group row.
            .GroupFormat = "[#image]{1} {2}"
            ' The expression 1 = 1 is a comparison that evaluates to True, so the view footer is
            ' always shown.
            .OptionsView.ShowFooter = 1 = 1
            ' This applies the group footer mode read from the settings above, so subtotals under
            ' each group follow that setting.
            .OptionsView.GroupFooterShowMode = sbs
        End With
    End Sub

End Class
