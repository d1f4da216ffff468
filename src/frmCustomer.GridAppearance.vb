' Sets up two grid views on the customer form for read-only display. The bill grid's main view
' gets fixed column widths, no editing and no column or footer menus. DetailView gets its sizing,
' fonts, wrapping and whole-row focus.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub InitializeGridView2()

        ' CType throws if the bill grid's main view is not a GridView.
        Dim mainView As GridView = CType(grdBill.MainView, GridView)

        ' DefaultFont is Shared, so this reaches DevExpress appearances beyond this grid.
        AppearanceObject.DefaultFont = New System.Drawing.Font("JF Flat", 11)

        With mainView
            .OptionsView.ColumnAutoWidth = False
            .OptionsBehavior.Editable = False
            .OptionsMenu.EnableFooterMenu = False
            .OptionsMenu.EnableColumnMenu = False
        End With

        With DetailView

            .IndicatorWidth = 30
            .RowHeight = 30

            .Appearance.HeaderPanel.Font = New System.Drawing.Font("JF Flat", 11, FontStyle.Bold)
            .Appearance.FooterPanel.Font = New System.Drawing.Font("JF Flat", 11, FontStyle.Bold)
            .Appearance.FocusedRow.Font = New System.Drawing.Font("JF Flat", 11)
            .Appearance.SelectedRow.Font = New System.Drawing.Font("JF Flat", 11)
            .Appearance.GroupRow.Font = New System.Drawing.Font("JF Flat", 11)

            .OptionsBehavior.ReadOnly = True

            .Appearance.Row.TextOptions.WordWrap = WordWrap.Wrap

            .OptionsView.ShowVerticalLines = DefaultBoolean.True
            .OptionsView.ShowHorizontalLines = DefaultBoolean.True
            ' Together with the wrap setting above, rows can grow to fit wrapped text.
            .OptionsView.RowAutoHeight = True

            .FocusRectStyle = DrawFocusRectStyle.RowFocus

            .Appearance.EvenRow.Options.UseFont = True

            ' Only the row is highlighted, matching the RowFocus style above.
            .OptionsSelection.EnableAppearanceFocusedCell = False

        End With

    End Sub

End Class
