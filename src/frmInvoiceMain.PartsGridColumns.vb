' Builds the parts grid's columns and look entirely in code, so the designer's layout is not used.
' ConfigureGridColumns first sets selection behaviour, then clears gvParts and adds eight columns
' one after another, then applies view, sorting, font and behaviour options. Every setting comes
' from two lookups: StringTable2.GetString supplies field names, captions, format strings and the
' font family, and ResourceReader supplies numeric values by key. Integers become Booleans by a
' nonzero test and become DevExpress enums by CType. The sort step near the end depends on the
' column-adding steps having run first in the same call.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmInvoiceMain
    Inherits Form

#Region "Initialize Controls"

    ''' <summary>
    ''' Selection settings are applied before the columns are rebuilt, and they do not depend on
    ''' which columns exist. A stored value of 0 turns multi-select off, and any other integer turns
    ''' it on.
    ''' </summary>
    Private Sub ConfigureGridColumns()
        gvParts.OptionsSelection.MultiSelect = ResourceReader.ReadInt32(75616) <> 0
        gvParts.OptionsSelection.MultiSelectMode = CType(ResourceReader.ReadInt32(75620), GridMultiSelectMode)
        gvParts.OptionsSelection.EnableAppearanceHotTrackedRow = CType(ResourceReader.ReadInt32(75624), DefaultBoolean)

        Dim pcol As GridColumn = New GridColumn()
        ' Clearing first means a repeated call rebuilds the column set instead of appending a
        ' second copy of every column.
        gvParts.Columns.Clear()

        ' AddField creates a column bound to the given field name, adds it to the view and returns
        ' it, so pcol always refers to the column just added.
        pcol = gvParts.Columns.AddField(StringTable2.GetString(27322))
        pcol.Caption = StringTable2.GetString(27322)
        pcol.UnboundType = CType(ResourceReader.ReadInt32(75628), UnboundColumnType)
        gvParts.Columns.IndexOf(pcol)
        ' Visibility for each column is stored as an integer; a nonzero value shows the column,
        ' and 0 hides it even though it stays in the collection.
        pcol.Visible = ResourceReader.ReadInt32(75632) <> 0

        pcol = gvParts.Columns.AddField(StringTable2.GetString(17092))
        pcol.FieldName = StringTable2.GetString(17092)
        pcol.Caption = StringTable2.GetString(27379)
        pcol.UnboundType = CType(ResourceReader.ReadInt32(75636), UnboundColumnType)
        pcol.Visible = ResourceReader.ReadInt32(75640) <> 0

        pcol = gvParts.Columns.AddField(StringTable2.GetString(27406))
        pcol.FieldName = StringTable2.GetString(27406)
        pcol.Caption = StringTable2.GetString(27431)
        pcol.UnboundType = CType(ResourceReader.ReadInt32(75644), UnboundColumnType)
        pcol.Visible = ResourceReader.ReadInt32(75648) <> 0

        pcol = gvParts.Columns.AddField(StringTable2.GetString(9004))
        pcol.Caption = StringTable2.GetString(9004)
        pcol.Caption = StringTable2.GetString(9357)
        pcol.UnboundType = CType(ResourceReader.ReadInt32(75652), UnboundColumnType)
        pcol.Visible = ResourceReader.ReadInt32(75656) <> 0

        ' This column and the next two all use string key 27653 as their format string, so their
        ' cells share one display format. Their type and alignments are read separately for each
        ' column.
        pcol = gvParts.Columns.AddField(StringTable2.GetString(9027))
        With pcol
            .Caption = StringTable2.GetString(27638)
            .UnboundType = CType(ResourceReader.ReadInt32(75660), UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(75664), FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(75668), HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(75672), HorzAlignment)
            gvParts.Columns.IndexOf(pcol)
            pcol.Visible = ResourceReader.ReadInt32(75676) <> 0
        End With

        pcol = gvParts.Columns.AddField(StringTable2.GetString(18436))
        With pcol
            .Caption = StringTable2.GetString(18567)
            .UnboundType = CType(ResourceReader.ReadInt32(75680), UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(75684), FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(75688), HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(75692), HorzAlignment)
            gvParts.Columns.IndexOf(pcol)
            pcol.Visible = ResourceReader.ReadInt32(75696) <> 0
        End With

        pcol = gvParts.Columns.AddField(StringTable2.GetString(27700))
        With pcol
            .Caption = StringTable2.GetString(13209)
            .UnboundType = CType(ResourceReader.ReadInt32(75700), UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(75704), FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(75708), HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(75712), HorzAlignment)
            pcol.Visible = ResourceReader.ReadInt32(75716) <> 0
        End With

        ' The field name added here uses the same key that the sort step later uses to find this
        ' column.
        pcol = gvParts.Columns.AddField(StringTable2.GetString(17178))
        pcol.Caption = StringTable2.GetString(12823)
        pcol.UnboundType = CType(ResourceReader.ReadInt32(75720), UnboundColumnType)
        pcol.AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(75724), HorzAlignment)
        pcol.AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(75728), HorzAlignment)
        pcol.Visible = ResourceReader.ReadInt32(75732) <> 0

        ' DirectCast throws InvalidCastException if the control's MainView is not a GridView; it
        ' does no conversion.
        Dim partsView As GridView = DirectCast(gcParts.MainView, GridView)
        With partsView
            .OptionsBehavior.Editable = ResourceReader.ReadInt32(75736) <> 0
            .OptionsView.ShowGroupPanel = ResourceReader.ReadInt32(75740) <> 0
            .OptionsCustomization.AllowGroup = ResourceReader.ReadInt32(75744) <> 0
            .OptionsCustomization.AllowFilter = ResourceReader.ReadInt32(75748) <> 0
        End With

        With gvParts
            ' The column is looked up by field name, so this step relies on the AddField call for
            ' key 17178 having already run. If that field had not been added, the lookup would
            ' yield no column and the assignment would fail.
            .Columns(StringTable2.GetString(17178)).SortOrder = CType(ResourceReader.ReadInt32(75752), ColumnSortOrder)
            ' All six fonts use the same family key (538). The row, header and footer fonts also
            ' take a style value, while the last three use only a size and so get the Font
            ' constructor's default Regular style.
            .Appearance.Row.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(75756), CType(ResourceReader.ReadInt32(75760), FontStyle))
            .RowHeight = ResourceReader.ReadInt32(75764)
            ' BestFitMaxRowCount caps how many rows DevExpress examines when it best-fits column
            ' widths, which keeps that cost bounded on long part lists.
            .BestFitMaxRowCount = ResourceReader.ReadInt32(75768)
            .Appearance.HeaderPanel.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(75772), CType(ResourceReader.ReadInt32(75776), FontStyle))
            .Appearance.FooterPanel.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(75780), CType(ResourceReader.ReadInt32(75784), FontStyle))
            .Appearance.GroupRow.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(75788))
            .Appearance.Preview.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(75792))
            .Appearance.GroupFooter.Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(75796))
            ' RowAutoHeight works together with the word-wrap setting on the next line, so that
            ' wrapped cell text can make a row taller.
            .OptionsView.RowAutoHeight = ResourceReader.ReadInt32(75800) <> 0
            .Appearance.Row.TextOptions.WordWrap = CType(ResourceReader.ReadInt32(75804), WordWrap)
            ' DefaultBoolean has three states, so the stored integer can also leave adding or
            ' deleting rows at the grid's default rather than forcing True or False.
            .OptionsBehavior.AllowAddRows = CType(ResourceReader.ReadInt32(75808), DefaultBoolean)
            .OptionsBehavior.AllowDeleteRows = CType(ResourceReader.ReadInt32(75812), DefaultBoolean)
            .OptionsBehavior.ReadOnly = ResourceReader.ReadInt32(75816) <> 0
            .FocusRectStyle = CType(ResourceReader.ReadInt32(75820), DrawFocusRectStyle)
            .Appearance.FocusedCell.Options.UseBackColor = ResourceReader.ReadInt32(75824) <> 0
            .OptionsSelection.EnableAppearanceFocusedCell = ResourceReader.ReadInt32(75828) <> 0
            .OptionsView.ColumnAutoWidth = ResourceReader.ReadInt32(75832) <> 0
            .OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(75836), GroupFooterShowMode)
        End With
    End Sub


#End Region

End Class
