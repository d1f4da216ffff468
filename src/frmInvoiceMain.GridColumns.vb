' Builds the invoice grid's column set and view options from lookups. Every field name, caption
' and format string comes from StringTable2, and every enum, flag and size comes from
' ResourceReader by numeric key. InitializeGridColumns first clears the existing columns and then
' adds nine in a fixed order, setting each one's unbound type, visibility and, for some, alignment
' and display format. It then sets behaviour options on Grid_Invoice's main view and layout,
' sorting and appearance options on GridViewInvoice. The sort setting looks up a column added
' earlier by its key, so it must run after the columns are created.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevComponents.Editors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports System.Text
Imports DevExpress.XtraPrinting
Imports DevComponents.AdvTree
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.Repository.ViewInfo
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Controls
Imports Support

Partial Public Class frmInvoiceMain
    Inherits System.Windows.Forms.Form


#Region "Function Zone"
    ''' <summary>
    ''' Flags are read as integers, and any nonzero value means True. Enum settings are integer
    ''' casts to the matching DevExpress type, so a value outside the enum's range is stored as is
    ''' without an error.
    ''' </summary>
    Private Sub InitializeGridColumns()
        Dim col As DevExpress.XtraGrid.Columns.GridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView

        ' AddField appends to the existing collection, so without this clear a second call would
        ' duplicate every column.
        GridViewInvoice.Columns.Clear()

        ' The same lookup key supplies both the field name and the caption, so this column's
        ' header shows its field name.
        col = GridViewInvoice.Columns.AddField(StringTable2.GetString(27322))
        col.Caption = StringTable2.GetString(27322)
        col.UnboundType = CType(ResourceReader.ReadInt32(77120), DevExpress.Data.UnboundColumnType)
        GridViewInvoice.Columns.IndexOf(col)
        col.Visible = ResourceReader.ReadInt32(77124) <> 0

        col = GridViewInvoice.Columns.AddField(StringTable2.GetString(27341))
        col.Caption = StringTable2.GetString(27360)
        col.UnboundType = CType(ResourceReader.ReadInt32(77128), DevExpress.Data.UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(77132) <> 0

        col = GridViewInvoice.Columns.AddField(StringTable2.GetString(17092))
        ' Only some columns get an explicit Name, set from the same key as their field name. The
        ' others keep whatever name the grid assigns.
        col.Name = StringTable2.GetString(17092)
        col.Caption = StringTable2.GetString(27379)
        col.UnboundType = CType(ResourceReader.ReadInt32(77136), DevExpress.Data.UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(77140) <> 0

        col = GridViewInvoice.Columns.AddField(StringTable2.GetString(17178))
        col.Caption = StringTable2.GetString(12823)
        col.UnboundType = CType(ResourceReader.ReadInt32(77144), DevExpress.Data.UnboundColumnType)
        ' Cell and header alignment are separate appearance objects, so each is set on its own and
        ' they can differ.
        col.AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(77148), DevExpress.Utils.HorzAlignment)
        col.AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(77152), DevExpress.Utils.HorzAlignment)
        col.Visible = ResourceReader.ReadInt32(77156) <> 0

        col = GridViewInvoice.Columns.AddField(StringTable2.GetString(27406))
        col.Name = StringTable2.GetString(27406)
        col.Caption = StringTable2.GetString(27431)
        col.UnboundType = CType(ResourceReader.ReadInt32(77160), DevExpress.Data.UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(77164) <> 0

        col = GridViewInvoice.Columns.AddField(StringTable2.GetString(32563))
        col.Name = StringTable2.GetString(32563)
        col.Caption = StringTable2.GetString(32590)
        col.UnboundType = CType(ResourceReader.ReadInt32(77168), DevExpress.Data.UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(77172) <> 0

        col = GridViewInvoice.Columns.AddField(StringTable2.GetString(32635))
        col.Name = StringTable2.GetString(32635)
        col.Caption = StringTable2.GetString(12258)
        col.UnboundType = CType(ResourceReader.ReadInt32(77176), DevExpress.Data.UnboundColumnType)
        col.Visible = ResourceReader.ReadInt32(77180) <> 0

        ' The remaining three columns follow one pattern. Each sets a format type and reuses the
        ' same format string key, 27653, so all three show values in the same format.
        col = GridViewInvoice.Columns.AddField(StringTable2.GetString(134567))
        With col
            .Caption = StringTable2.GetString(32685)
            .UnboundType = CType(ResourceReader.ReadInt32(77184), DevExpress.Data.UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(77188), DevExpress.Utils.FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(77192), DevExpress.Utils.HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(77196), DevExpress.Utils.HorzAlignment)
            ' Inside the With block col and the block target are the same object, so this sets
            ' visibility on the column added above.
            col.Visible = ResourceReader.ReadInt32(77200) <> 0
        End With

        col = GridViewInvoice.Columns.AddField(StringTable2.GetString(32714))
        With col
            .Caption = StringTable2.GetString(32731)
            .UnboundType = CType(ResourceReader.ReadInt32(77204), DevExpress.Data.UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(77208), DevExpress.Utils.FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(77212), DevExpress.Utils.HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(77216), DevExpress.Utils.HorzAlignment)
            col.Visible = ResourceReader.ReadInt32(77220) <> 0
        End With

        col = GridViewInvoice.Columns.AddField(StringTable2.GetString(27584))
        With col
            .Caption = StringTable2.GetString(101116)
            .UnboundType = CType(ResourceReader.ReadInt32(77224), DevExpress.Data.UnboundColumnType)
            .DisplayFormat.FormatType = CType(ResourceReader.ReadInt32(77228), DevExpress.Utils.FormatType)
            .DisplayFormat.FormatString = StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(77232), DevExpress.Utils.HorzAlignment)
            .AppearanceHeader.TextOptions.HAlignment = CType(ResourceReader.ReadInt32(77236), DevExpress.Utils.HorzAlignment)
            col.Visible = ResourceReader.ReadInt32(77240) <> 0
        End With

        ' DirectCast throws InvalidCastException if the grid's main view is not a GridView. These
        ' four options apply to that view object rather than through GridViewInvoice.
        view = DirectCast(Grid_Invoice.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        With view
            .OptionsBehavior.Editable = ResourceReader.ReadInt32(77244) <> 0
            .OptionsView.ShowGroupPanel = ResourceReader.ReadInt32(77248) <> 0
            .OptionsCustomization.AllowFilter = ResourceReader.ReadInt32(77252) <> 0
            .OptionsCustomization.AllowGroup = ResourceReader.ReadInt32(77256) <> 0
        End With

        With GridViewInvoice
            ' RowHeight and ColumnPanelRowHeight take the integers as they are read, with no
            ' conversion or range check.
            .RowHeight = ResourceReader.ReadInt32(77260)
            .ColumnPanelRowHeight = ResourceReader.ReadInt32(77264)
            ' This looks the column up with the key used as its field name in AddField for the
            ' fourth column. It therefore depends on that column being created earlier in this
            ' method.
            .Columns(StringTable2.GetString(17178)).SortOrder = CType(ResourceReader.ReadInt32(77268), DevExpress.Data.ColumnSortOrder)
            .OptionsView.ShowIndicator = ResourceReader.ReadInt32(77272) <> 0
            .Appearance.HeaderPanel.TextOptions.WordWrap = CType(ResourceReader.ReadInt32(77276), DevExpress.Utils.WordWrap)
            ' AllowAddRows and AllowDeleteRows are DefaultBoolean values, so the integer selects
            ' among True, False and Default rather than going through the nonzero test.
            .OptionsBehavior.AllowAddRows = CType(ResourceReader.ReadInt32(77280), DevExpress.Utils.DefaultBoolean)
            .OptionsBehavior.AllowDeleteRows = CType(ResourceReader.ReadInt32(77284), DevExpress.Utils.DefaultBoolean)
            .OptionsBehavior.ReadOnly = ResourceReader.ReadInt32(77288) <> 0
            .FocusRectStyle = CType(ResourceReader.ReadInt32(77292), DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
            ' Turning off UseBackColor makes the focused row keep its normal back colour
            ' regardless of any focused-row colour set in the appearance.
            .Appearance.FocusedRow.Options.UseBackColor = ResourceReader.ReadInt32(77296) <> 0
            .OptionsSelection.EnableAppearanceFocusedCell = ResourceReader.ReadInt32(77300) <> 0
            .OptionsView.ShowFooter = ResourceReader.ReadInt32(77304) <> 0
            ' GroupFooterShowMode only shows when rows are grouped, and grouping can be disabled
            ' by the AllowGroup flag set on the main view above.
            .OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(77308), DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        End With
    End Sub
#End Region

End Class
