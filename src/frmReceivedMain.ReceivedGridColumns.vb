' Builds the fixed column layout of the received-entries grid and decides whether the focused
' received row may go on to a new-row load. The column setup clears the grid and adds the ID
' (hidden), customer, status, product and received-date columns. It then turns off automatic
' column generation so the grid keeps this layout. The save handler reads the focused row's hidden
' ID and, in quiet mode, stops while any Received row is locked. Otherwise it resets shared flags
' in DatabaseModule and AppFlags and calls LoadNewRow.
Imports DevComponents.DotNetBar

Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    Private Sub ConfigureGridColumns2()

        Dim Col As New GridColumn
        ' Clearing first means a repeat call rebuilds the columns instead of adding duplicates.
        GV_Received.Columns.Clear()

        ' The ID column exists so the save handler can read each row's key, and it is hidden
        ' below.
        Col = GV_Received.Columns.AddVisible(FLD_RECEIVED_ID)
        Col.Caption = FLD_RECEIVED_ID
        Col.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        GV_Received.Columns.IndexOf(Col)
        Col.Visible = False

        Col = GV_Received.Columns.AddVisible(FLD_COMPANY)
        Col.Name = FLD_COMPANY
        Col.Caption = "Customer"
        Col.UnboundType = DevExpress.Data.UnboundColumnType.String
        Col.Visible = True

        Col = GV_Received.Columns.AddVisible(FLD_STATUS)
        Col.Caption = "Status"
        ' Status is also the grid's sort key further down, so ascending order puts False rows
        ' before True rows.
        Col.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        Col.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        Col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        Col.Visible = True

        Col = GV_Received.Columns.AddVisible(FLD_PRODUCT_NAME)
        Col.Name = FLD_PRODUCT_NAME
        Col.Caption = "Product"
        Col.UnboundType = DevExpress.Data.UnboundColumnType.String
        Col.Visible = True

        Col = GV_Received.Columns.AddVisible(FLD_RECEIVEDDATE)
        With Col
            .Caption = "Received Date"
            .UnboundType = DevExpress.Data.UnboundColumnType.DateTime
            .DisplayFormat.FormatType = FormatType.DateTime
            ' Dates show day first, then month, then a four-digit year, with two-digit day and
            ' month.
            .DisplayFormat.FormatString = "dd/MM/yyyy"
            .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            .AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            Col.Visible = True
        End With

        With DirectCast(GC_Received.MainView, GridView)
            ' With this off, binding a data source does not add a column for every field and
            ' replace the hand-built set.
            .OptionsBehavior.AutoPopulateColumns = False
            .OptionsView.ShowGroupPanel = False
            .OptionsSelection.EnableAppearanceFocusedCell = False
            .OptionsSelection.EnableAppearanceHideSelection = False
        End With

        With GV_Received
            .Columns(FLD_STATUS).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            .IndicatorWidth = 40
            ' A value of -1 makes best-fit measure every row rather than a limited sample.
            .BestFitMaxRowCount = -1
            .OptionsView.ColumnAutoWidth = False
            .Appearance.HeaderPanel.TextOptions.WordWrap = WordWrap.Wrap
            .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
            .OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
            .OptionsBehavior.Editable = True
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
            .Appearance.FocusedRow.Options.UseBackColor = True
            .OptionsMenu.EnableColumnMenu = False
            .OptionsView.EnableAppearanceEvenRow = False
            .OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        End With

    End Sub
    Private Sub HandleSaveRequest(sender As Object, e As EventArgs)
        Dim ReceivedId As Long
        ' An empty grid has no focused row to read, so the handler does nothing.
        If TryCast(GC_Received.FocusedView, GridView).RowCount = 0 Then
        Else
            ReceivedId = CLng(GV_Received.GetRowCellValue(GV_Received.FocusedRowHandle, GV_Received.Columns(FLD_RECEIVED_ID)))
            ' Only a positive ID continues, so a value of zero or below leaves the handler.
            If IsNothing(ReceivedId) Or (ReceivedId > 0) = False Then
                Exit Sub
            End If
            If AppFlags.IsQuietMode Then
                ' In quiet mode, one locked Received row is enough to block the action with an
                ' error message.
                DatabaseModule.SqlText = "SELECT COUNT(*) FROM Received WHERE Locked = 1"
                If _database.GetRowCount(DatabaseModule.SqlText) > 0 Then
                    Dim Result As DialogResult = MessageBox.Show("The received entry cannot be added at this time.", "Received", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            ' These shared flags are set before LoadNewRow is called, marking the data as not
            ' loaded, the receive form as active and nothing saved yet.
            DatabaseModule.IsDataLoaded = False
            AppFlags.IsReceiveForm = True
            DatabaseModule.IsSaved = False
            LoadNewRow()
        End If
    End Sub

End Class
