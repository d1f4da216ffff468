' Shows the bill list in a DevExpress grid and routes its commands. Refresh, Enter in the search
' box and the save button all rebind the grid to BuildInvoiceTable(False, 0) and then call
' ConfigureGridColumns. New and Edit set the shared DatabaseModule.IsDataLoaded and IsUpdating
' flags, then open the bill detail form through ShowBillDetail, which reuses an open detail form
' instead of creating another. GroupAllData separately adds footers and custom group summaries for
' four columns.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Imports Support

Partial Public Class frmInvBillMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Clears any existing grouping and group summaries first, so a repeated call rebuilds the four
    ''' summary items instead of adding duplicates. Each named column must exist in gvBill, because
    ''' ColumnByFieldName returns Nothing for an unknown name and setting its SummaryItem would then
    ''' throw.
    ''' </summary>
    Public Sub GroupAllData()
        Me.gvBill.ClearGrouping()
        Me.gvBill.GroupSummary.Clear()
        Me.gvBill.OptionsView.ShowFooter = True
        Me.gvBill.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Dim lColumn As DevExpress.XtraGrid.Columns.GridColumn
        lColumn = New DevExpress.XtraGrid.Columns.GridColumn

        lColumn = Me.gvBill.Columns.ColumnByFieldName("Num")
        ' With a Custom summary type, the grid raises its CustomSummaryCalculate event to get the
        ' value, and DisplayFormat only controls how that value is shown.
        lColumn.SummaryItem.SummaryType = SummaryItemType.Custom

        lColumn.SummaryItem.DisplayFormat = lgc.getMsg(31518)
        Dim oColumn As DevExpress.XtraGrid.GridGroupSummaryItem = CType(Me.gvBill.GroupSummary.Add(SummaryItemType.Custom, "Num"), DevExpress.XtraGrid.GridGroupSummaryItem)

        lColumn = New DevExpress.XtraGrid.Columns.GridColumn
        lColumn = Me.gvBill.Columns.ColumnByFieldName("AmountTotal")
        lColumn.SummaryItem.SummaryType = SummaryItemType.Custom

        lColumn.SummaryItem.DisplayFormat = lgc.getMsg(99053)

        oColumn = CType(Me.gvBill.GroupSummary.Add(SummaryItemType.Custom, "AmountTotal"), DevExpress.XtraGrid.GridGroupSummaryItem)
        lColumn = New DevExpress.XtraGrid.Columns.GridColumn

        lColumn = Me.gvBill.Columns.ColumnByFieldName(lgc.getMsg(85296))
        lColumn.SummaryItem.SummaryType = SummaryItemType.Custom

        lColumn.SummaryItem.DisplayFormat = lgc.getMsg(99090)
        oColumn = CType(Me.gvBill.GroupSummary.Add(SummaryItemType.Custom, lgc.getMsg(85296)), DevExpress.XtraGrid.GridGroupSummaryItem)
        lColumn = New DevExpress.XtraGrid.Columns.GridColumn

        lColumn = Me.gvBill.Columns.ColumnByFieldName("NumberBill")
        lColumn.SummaryItem.SummaryType = SummaryItemType.Custom

        lColumn.SummaryItem.DisplayFormat = lgc.getMsg(31559)
        oColumn = CType(Me.gvBill.GroupSummary.Add(SummaryItemType.Custom, "NumberBill"), DevExpress.XtraGrid.GridGroupSummaryItem)
    End Sub
    Private Sub OnFormLoad2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call EditToolBar(Me)
    End Sub
    Private Sub OnEnterKeyPressed(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub ShowBillDetail()
        ' If a detail form is already open, it is only set TopMost; it is not re-parented,
        ' redocked or shown again.
        If Application.OpenForms.OfType(Of frmInvBillDetail)().Any Then
            With My.Forms.frmInvBillDetail
                .TopMost = True
            End With

        Else
            With My.Forms.frmInvBillDetail
                .MdiParent = Me.MdiParent
                .TopMost = True
                .Dock = DockStyle.Fill
                .Show()
            End With

        End If
    End Sub
    Private Sub OnIdleEvent(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub OnNewClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        ' In quiet mode, a count above one blocks a new bill. For a count of 2, the message is
        ' shown and the method exits whether the user picks OK or Cancel; a count of 0 or 1 falls
        ' through to open the detail form.
        If AppFlags.IsQuietMode Then
            DatabaseModule.SqlText = lgc.getMsg(99131)
            If GroupBillRowCount(_database, DatabaseModule.SqlText) > 1 Then
                Dim lResult As DialogResult = MessageBox.Show(lgc.getMsg(73233), lgc.getMsg(9311), MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        ' Both flags are cleared before opening, the opposite of the Edit path, which sets them to
        ' True.
        DatabaseModule.IsDataLoaded = False
        DatabaseModule.IsUpdating = False
        Call ShowBillDetail()
    End Sub
    Private Sub ReloadBillList(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.GridControl1.DataSource = BuildInvoiceTable(False, 0)
        Call ConfigureGridColumns()
        Me.Refresh()
    End Sub
    Private Sub OnEditClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If TryCast(Me.GridControl1.MainView, GridView).RowCount = 0 Then
        Else
            Try
                ' Reads the focused row's value in the identifying column and converts it to Long.
                ' A DBNull or non-numeric cell throws, and the Catch clears the flags and shows
                ' the error. A value of 5 continues, while 0 or -1 exits without opening anything.
                _lastBillCount = CLng(Me.gvBill.GetRowCellValue(Me.gvBill.FocusedRowHandle, Me.gvBill.Columns.ColumnByFieldName(lgc.getMsg(96471))))
                If IsNothing(_lastBillCount) Or (_lastBillCount > 0) = False Then
                    Exit Sub
                End If
                If TryCast(Me.GridControl1.MainView, GridView).RowCount = 0 Then
                    Exit Sub
                End If
                ' The flags are True only while ShowBillDetail runs. Show does not wait for the
                ' detail form to close, so both flags are False again as soon as it returns.
                DatabaseModule.IsDataLoaded = True
                DatabaseModule.IsUpdating = True
                Call ShowBillDetail()
                DatabaseModule.IsDataLoaded = False
                DatabaseModule.IsUpdating = False
            Catch ex As Exception
                DatabaseModule.IsDataLoaded = False
                DatabaseModule.IsUpdating = False
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub HandleKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        If Trim(Me.tNomTiers.Text) = "" Or IsString(Trim(Me.tNomTiers.Text)) = False Then
        Else
            ' Only Enter starts the search, and only when tNomTiers holds non-blank text that
            ' IsString accepts. Setting Handled keeps the Enter character out of the text box.
            If e.KeyChar = ChrW(13) Then
                e.Handled = True
                Me.tNomTiers.Text = Replace(Trim(Me.tNomTiers.Text), lgc.getMsg(232), "")
                Me.tNomTiers.Text = Replace(Trim(Me.tNomTiers.Text), lgc.getMsg(10647), "")
                Me.tNomTiers.Text = Replace(Trim(Me.tNomTiers.Text), lgc.getMsg(10650), "")
                Me.GridControl1.DataSource = BuildInvoiceTable(False, 0)
                Call ConfigureGridColumns()
                Me.Refresh()
            End If
        End If
    End Sub
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBillNb.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Me.OnEnterKeyPressed(sender, e)
            ' SuppressKeyPress also stops the KeyPress event and the control's default Enter
            ' handling.
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub OnReloadClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Grouping and summaries added by GroupAllData are removed before rebinding, so the
        ' refreshed list starts ungrouped.
        Me.gvBill.ClearGrouping()
        Me.gvBill.GroupSummary.Clear()
        Me.GridControl1.DataSource = BuildInvoiceTable(False, 0)
        Call ConfigureGridColumns()
        Me.Refresh()
        ' This runs after ConfigureGridColumns, so hiding this column is applied after that
        ' method's own column setup.
        Me.gvBill.Columns.ColumnByFieldName(lgc.getMsg(87861)).Visible = False
    End Sub

End Class
