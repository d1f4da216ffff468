' Rebuilds the product grid's column layout from scratch, then applies behaviour and appearance
' settings to the grid views. Each column is added as an unbound column in a fixed left-to-right
' order. The ID column's visibility follows the Chk_Frame checkbox at the time of the call, so the
' layout has to be rebuilt to reflect a change in that checkbox. Fonts, row heights, editing
' permissions and footer display are set after the columns exist.
Partial Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ConfigureProductGrid()
        Dim col As DevExpress.XtraGrid.Columns.GridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        ' Clearing first lets the method be called again without duplicating columns; the order of
        ' the AddVisible calls below then sets the on-screen column order.
        GridView2.Columns.Clear()

        col = GridView2.Columns.AddVisible("EXP_Alert")
        col.Caption = "EXP_Alert"
        ' With an UnboundType other than Bound, the grid treats the column as unbound, so its cell
        ' values come from the view's unbound-data mechanism rather than directly from a
        ' data-source field.
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        GridView2.Columns.IndexOf(col)
        col.Visible = True

        col = GridView2.Columns.AddVisible("BOM")
        col.Name = "BOM"
        col.Caption = "Bill of Material"
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        GridView2.Columns.IndexOf(col)
        col.Visible = True

        col = GridView2.Columns.AddVisible("Item_LCK")
        col.Name = "Item_LCK"
        col.Caption = "Item Lock"
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        GridView2.Columns.IndexOf(col)
        col.Visible = True

        col = GridView2.Columns.AddVisible("Unit")
        col.Caption = "Unit"
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView2.Columns.IndexOf(col)
        col.Visible = True

        col = GridView2.Columns.AddVisible("AdultDifference")
        With col
            .Caption = "Adult Difference"
            .UnboundType = DevExpress.Data.UnboundColumnType.[Object]
            .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ' "n2" shows two decimal places with culture group separators, e.g. 1234.5 displays as
            ' 1,234.50 under an English culture.
            .DisplayFormat.FormatString = "n2"
            .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            GridView2.Columns.IndexOf(col)
            col.Visible = True
        End With

        col = GridView2.Columns.AddVisible("ManufacturingDate")
        With col
            .Caption = "Mfg. Date"
            .UnboundType = DevExpress.Data.UnboundColumnType.[Object]
            .DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            ' The custom pattern always shows day, month and four-digit year in that order,
            ' whatever the current culture's date order.
            .DisplayFormat.FormatString = "dd/MM/yyyy"
            .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            GridView2.Columns.IndexOf(col)
            col.Visible = True
        End With

        col = GridView2.Columns.AddVisible("PType")
        col.Name = "PType"
        col.Caption = "Product Type"
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView2.Columns.IndexOf(col)
        col.Visible = True

        col = GridView2.Columns.AddVisible("Delete")
        col.Name = "Delete"
        col.Caption = "Delete"
        col.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView2.Columns.IndexOf(col)
        col.Visible = True

        col = GridView2.Columns.AddVisible("ID")
        With col
            .FieldName = "ID"
            .Caption = "ID"
            .UnboundType = DevExpress.Data.UnboundColumnType.[Object]
            .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        End With
        GridView2.Columns.IndexOf(col)
        ' The choice is fixed when the layout is built; toggling Chk_Frame afterwards has no
        ' effect until this method runs again.
        If Chk_Frame.Checked Then
            col.Visible = True
        Else
            col.Visible = False
        End If

        ' DirectCast throws InvalidCastException if GC.MainView is not a GridView.
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(GC.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        ' DefaultFont is shared, so this changes the default for every DevExpress appearance in
        ' the application that does not set its own font.
        DevExpress.Utils.AppearanceObject.DefaultFont = New System.Drawing.Font("Tahoma", 9.0F)
        With view
            .OptionsBehavior.Editable = True
            ' With auto width off, columns keep their own widths, and the view scrolls
            ' horizontally instead of squeezing columns to fit.
            .OptionsView.ColumnAutoWidth = False
            .OptionsNavigation.AutoFocusNewRow = True
            .OptionsNavigation.EnterMoveNextColumn = True
        End With

        With Me.GridView2
            .Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0F, System.Drawing.FontStyle.Bold)
            .RowHeight = 22
            ' The taller header panel leaves room for the header captions that wrap onto two lines
            ' because of the WordWrap setting below.
            .ColumnPanelRowHeight = 30
            .Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0F, System.Drawing.FontStyle.Regular)
            .Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.0F, System.Drawing.FontStyle.Bold)
            .Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0F)
            .Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 9.0F)
            .Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 9.0F)
            .OptionsView.ShowGroupPanel = False
            .Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
            .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.True
            .OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.True
            .OptionsBehavior.ReadOnly = False
            ' With no focus rectangle, the focused row is marked only by its back colour, which
            ' UseBackColor enables.
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
            .Appearance.FocusedRow.Options.UseBackColor = True
            .OptionsSelection.MultiSelect = True
            .OptionsView.ShowFooter = True
            ' VisibleAlways keeps group footers shown whether groups are expanded or collapsed,
            ' alongside the view footer enabled above.
            .OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        End With
    End Sub

End Class
