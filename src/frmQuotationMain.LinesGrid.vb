' Sets up the quotation-lines grid in three passes: selection options, a rebuilt column set, then
' view-wide behaviour and appearance. Every value comes from ResourceReader (integers and singles)
' or StringTable2 (field names, captions, format strings, font family). So this code fixes which
' settings are made and in what order, but not their values. Integers become booleans by comparing
' against zero, or are cast to DevExpress enums.
Imports Support

Partial Public Class frmQuotationMain
    Inherits System.Windows.Forms.Form

    Private Sub ConfigureGridView()

        ' Any nonzero integer turns multi-select on (1 and -1 both give True); only 0 turns it
        ' off.
        Me.GridViewQuotationLines.OptionsSelection.MultiSelect = ResourceReader.ReadInt32(105936) <> 0
        ' CType from Integer to an enum does no range check, so a number outside the defined
        ' members is stored as-is instead of raising an error.
        Me.GridViewQuotationLines.OptionsSelection.MultiSelectMode = CType(ResourceReader.ReadInt32(105940), DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode)
        Me.GridViewQuotationLines.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = CType(ResourceReader.ReadInt32(105944), DevExpress.Utils.DefaultBoolean)

        Dim col As DevExpress.XtraGrid.Columns.GridColumn = New DevExpress.XtraGrid.Columns.GridColumn
        ' Clearing first drops designer-made columns and lets repeated calls rebuild the same set
        ' instead of stacking duplicates.
        Me.GridViewQuotationLines.Columns.Clear()

        ' AddField both creates the column for the given field name and attaches it to the view;
        ' the settings below act on that attached column.
        col = Me.GridViewQuotationLines.Columns.AddField(StringTable2.GetString(205762))
        col.Caption = StringTable2.GetString(205762)
        ' The read value decides whether the column takes its data from the matching data-source
        ' field (Bound) or is unbound, with values supplied through the grid's unbound-data event.
        col.UnboundType = CType(ResourceReader.ReadInt32(105948), DevExpress.Data.UnboundColumnType)
        Me.GridViewQuotationLines.Columns.IndexOf(col)
        ' A hidden column stays in the Columns collection, so its field stays reachable in code.
        col.Visible = ResourceReader.ReadInt32(105952) <> 0

        col = Me.GridViewQuotationLines.Columns.AddField(StringTable2.GetString(121696))
        ' Giving the column a Name lets code look it up with Columns.ColumnByName, separately from
        ' its caption and field name.
        col.Name = StringTable2.GetString(121696)
        col.Caption = StringTable2.GetString(27379)
        col.UnboundType = CType(ResourceReader.ReadInt32(105956), DevExpress.Data.UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(105960) <> 0

        col = Me.GridViewQuotationLines.Columns.AddField(StringTable2.GetString(27406))
        col.Name = StringTable2.GetString(27406)
        col.Caption = StringTable2.GetString(27431)
        col.UnboundType = CType(ResourceReader.ReadInt32(105964), DevExpress.Data.UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(105968) <> 0

        col = Me.GridViewQuotationLines.Columns.AddField(StringTable2.GetString(9004))
        col.Caption = StringTable2.GetString(9004)
        col.Caption = StringTable2.GetString(9357)
        col.UnboundType = CType(ResourceReader.ReadInt32(105972), DevExpress.Data.UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(105976) <> 0

        ' This column and the next two share format string 27653, so changing that table entry
        ' changes all three displays; the format affects only the shown text, not the stored
        ' value.
        col = Me.GridViewQuotationLines.Columns.AddField(StringTable2.GetString(9027))
        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView
        With col
            .Caption = StringTable2.GetString(27638)
            .UnboundType = CType(ResourceReader.ReadInt32(105980), DevExpress.Data.UnboundColumnType)
            ' The format string is read according to FormatType (numeric or date-time), so the two
            ' must agree.
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(105984), DevExpress.Utils.FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            ' Cell and header alignment are read separately and can differ.
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(105988), DevExpress.Utils.HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(105992), DevExpress.Utils.HorzAlignment)
            Me.GridViewQuotationLines.Columns.IndexOf(col)
            col.Visible = ResourceReader.ReadInt32(105996) <> 0
        End With

        col = Me.GridViewQuotationLines.Columns.AddField(StringTable2.GetString(18436))
        With col
            .Caption = StringTable2.GetString(18567)
            .UnboundType = CType(ResourceReader.ReadInt32(106000), DevExpress.Data.UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(106004), DevExpress.Utils.FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(106008), DevExpress.Utils.HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(106012), DevExpress.Utils.HorzAlignment)
            Me.GridViewQuotationLines.Columns.IndexOf(col)
            col.Visible = ResourceReader.ReadInt32(106016) <> 0
        End With

        col = Me.GridViewQuotationLines.Columns.AddField(StringTable2.GetString(27700))
        With col
            .Caption = StringTable2.GetString(13209)
            .UnboundType = CType(ResourceReader.ReadInt32(106020), DevExpress.Data.UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(106024), DevExpress.Utils.FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(106028), DevExpress.Utils.HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(106032), DevExpress.Utils.HorzAlignment)
            col.Visible = ResourceReader.ReadInt32(106036) <> 0
        End With

        ' No DisplayFormat is set here, so values show with their default text conversion.
        col = Me.GridViewQuotationLines.Columns.AddField(StringTable2.GetString(121719))
        col.Caption = StringTable2.GetString(12823)
        col.UnboundType = CType(ResourceReader.ReadInt32(106040), DevExpress.Data.UnboundColumnType)
        col.AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(106044), DevExpress.Utils.HorzAlignment)
        col.AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(106048), DevExpress.Utils.HorzAlignment)
        col.Visible = ResourceReader.ReadInt32(106052) <> 0

        ' DirectCast throws InvalidCastException if MainView is not a GridView.
        gv = DirectCast(Me.GridControlQuotationLines.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        With gv
            ' With Editable off, every cell is read-only whatever the per-column options say.
            .OptionsBehavior.Editable = ResourceReader.ReadInt32(106056) <> 0
            .OptionsView.ShowGroupPanel = ResourceReader.ReadInt32(106060) <> 0
            .OptionsCustomization.AllowFilter = ResourceReader.ReadInt32(106064) <> 0
            .OptionsCustomization.AllowGroup = ResourceReader.ReadInt32(106068) <> 0
        End With

        With Me.GridViewQuotationLines
            ' FontStyle is a flags enum, so the integer can combine styles (3 = Bold Or Italic).
            .Appearance.HeaderPanel.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(106072), CType(ResourceReader.ReadInt32(106076), FontStyle))
            .ColumnPanelRowHeight = ResourceReader.ReadInt32(106080)
            .RowHeight = ResourceReader.ReadInt32(106084)
            .Appearance.Row.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(106088), CType(ResourceReader.ReadInt32(106092), FontStyle))
            .Appearance.FooterPanel.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(106096), CType(ResourceReader.ReadInt32(106100), FontStyle))
            ' The two-argument Font constructor gives Regular style, so group rows, group footers
            ' and the focused row ignore any style setting.
            .Appearance.GroupRow.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(106104))
            .Appearance.GroupFooter.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(106108))
            .Appearance.FocusedRow.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(106112))
            ' The footer font set above only shows when ShowFooter is on.
            .OptionsView.ShowFooter = ResourceReader.ReadInt32(106116) <> 0
            .Appearance.HeaderPanel.TextOptions.WordWrap = CType(ResourceReader.ReadInt32(106120), DevExpress.Utils.WordWrap)
            ' DefaultBoolean.Default leaves adding and deleting rows to the view's own default
            ' instead of forcing them on or off.
            .OptionsBehavior.AllowAddRows = CType(ResourceReader.ReadInt32(106124), DevExpress.Utils.DefaultBoolean)
            .OptionsBehavior.AllowDeleteRows = CType(ResourceReader.ReadInt32(106128), DevExpress.Utils.DefaultBoolean)
            .OptionsBehavior.AutoExpandAllGroups = ResourceReader.ReadInt32(106132) <> 0
            .FocusRectStyle = CType(ResourceReader.ReadInt32(106136), DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
            ' The even-row back colour takes effect only when EnableAppearanceEvenRow, set two
            ' lines below, is also on.
            .Appearance.EvenRow.Options.UseBackColor = ResourceReader.ReadInt32(106140) <> 0
            .OptionsSelection.EnableAppearanceFocusedCell = ResourceReader.ReadInt32(106144) <> 0
            .OptionsView.EnableAppearanceEvenRow = ResourceReader.ReadInt32(106148) <> 0
            ' Together with AutoExpandAllGroups above, this controls how grouped rows and their
            ' footers appear when grouping is used.
            .OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(106152), DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        End With
    End Sub
End Class
