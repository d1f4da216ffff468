' Adds the received-goods list form's toolbar actions and grid grouping to the frmReceivedMain
' partial class. The two grouping routines rebuild GridView1's summaries: rows are grouped by
' Product, and each chosen column gets a grand total in the footer and a subtotal in each group
' footer. Refresh picks one of two table builders from chkTaxView and applies the matching grid
' setup. Create and Edit set the shared IsUpdate and edit-mode flags before DisplayEditForm, which
' either reuses the one open frmReceivedDetail or opens a new one. Any exception in these handlers
' is shown to the user and not rethrown.
Imports Support
Imports BelriRia.DataSources
Imports BelriRia.Help
Imports BelriRia.Inventory
Imports Microsoft.VisualBasic.ApplicationServices
Imports DevComponents.DotNetBar
Imports BelriRia.CrystalReportsInventory
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns


Partial Public Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects Product, received_Quantity, PackedWeight and Amount to be columns of GridView1; a
    ''' missing one makes Columns() return Nothing and the first access throws. Every summary is
    ''' cleared before it is added, so calling this again does not stack duplicate totals.
    ''' </summary>
    Public Sub GroupAllDataProduct()

        Dim view As GridView = GridView1
        view.GroupSummary.Clear()
        Dim Col As GridColumn

        ' GroupIndex 0 makes Product the outermost grouping level, so each subtotal below covers
        ' the rows of one product.
        view.Columns("Product").GroupIndex = 0
        view.OptionsView.ShowFooter = True
        ' VisibleAlways keeps group footers shown even while groups are collapsed, so subtotals
        ' stay readable.
        view.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways


        'Group quantity Product +Footer 
        Col = view.Columns("received_Quantity")
        view.Columns(Col.FieldName).Summary.Clear()
        ' The column's footer holds the grand total over all rows; with the {0:n2} format, 1234.5
        ' appears as 1,234.50 under the usual separators.
        view.Columns(Col.FieldName).Summary.Add(SummaryItemType.Sum, FieldName:=Col.FieldName, DisplayFormat:="{0:n2}")
        view.Columns(Col.FieldName).SummaryItem.Appearance.BackColor = Color.WhiteSmoke
        view.Columns(Col.FieldName).SummaryItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far


        Dim item As New GridGroupSummaryItem
        ' Passing the column as the third argument puts the subtotal in the group footer under
        ' that column rather than in the group row text.
        item = view.GroupSummary.Add(SummaryItemType.Sum, Col.FieldName, Col)
        item.DisplayFormat = "SubTOTAL {0:n2}"

        'Group Weight Product +Footer 
        Col = view.Columns("PackedWeight")
        view.Columns(Col.FieldName).Summary.Clear()
        view.Columns(Col.FieldName).Summary.Add(SummaryItemType.Sum, FieldName:=Col.FieldName, DisplayFormat:="{0:n2}")
        view.Columns(Col.FieldName).SummaryItem.Appearance.BackColor = Color.WhiteSmoke
        view.Columns(Col.FieldName).SummaryItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far


        Dim item1 As New GridGroupSummaryItem
        item1 = view.GroupSummary.Add(SummaryItemType.Sum, Col.FieldName, Col)
        item1.DisplayFormat = "SubTOTAL {0:n2}"


        'Group Amount Product +Footer 
        Col = view.Columns("Amount")
        view.Columns(Col.FieldName).Summary.Clear()
        view.Columns(Col.FieldName).Summary.Add(SummaryItemType.Sum, FieldName:=Col.FieldName, DisplayFormat:="{0:n2}")
        view.Columns(Col.FieldName).SummaryItem.Appearance.BackColor = Color.WhiteSmoke
        view.Columns(Col.FieldName).SummaryItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far


        Dim item2 As New GridGroupSummaryItem
        item2 = view.GroupSummary.Add(SummaryItemType.Sum, Col.FieldName, Col)
        item2.DisplayFormat = "SubTOTAL {0:n2}"

    End Sub

    ''' <summary>
    ''' Same pattern as GroupAllDataProduct for the tax view's five columns. Refresh calls it only
    ''' after InitializeReceivedGrid2, so the tax columns exist in the view by then.
    ''' </summary>
    Public Sub GroupAllDataTax()

        Dim view As GridView = GridView1
        view.GroupSummary.Clear()
        Dim Col As GridColumn

        view.Columns("Product").GroupIndex = 0
        view.OptionsView.ShowFooter = True
        view.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways

        'Group metric Product +Footer 
        Col = view.Columns("Met_Exp")
        view.Columns(Col.FieldName).Summary.Clear()
        view.Columns(Col.FieldName).Summary.Add(SummaryItemType.Sum, FieldName:=Col.FieldName, DisplayFormat:="{0:n2}")
        view.Columns(Col.FieldName).SummaryItem.Appearance.BackColor = Color.WhiteSmoke
        view.Columns(Col.FieldName).SummaryItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far


        Dim item As New GridGroupSummaryItem
        item = view.GroupSummary.Add(SummaryItemType.Sum, Col.FieldName, Col)
        item.DisplayFormat = "SubTOTAL {0:n2}"

        'Group Tax value % Product +Footer 
        Col = view.Columns("tax_percent_value")
        view.Columns(Col.FieldName).Summary.Clear()
        view.Columns(Col.FieldName).Summary.Add(SummaryItemType.Sum, FieldName:=Col.FieldName, DisplayFormat:="{0:n2}")
        view.Columns(Col.FieldName).SummaryItem.Appearance.BackColor = Color.WhiteSmoke
        view.Columns(Col.FieldName).SummaryItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far


        Dim item1 As New GridGroupSummaryItem
        item1 = view.GroupSummary.Add(SummaryItemType.Sum, Col.FieldName, Col)
        item1.DisplayFormat = "SubTOTAL {0:n2}"

        'Group Tax value  Product +Footer 
        Col = view.Columns("tax_value")
        view.Columns(Col.FieldName).Summary.Clear()
        view.Columns(Col.FieldName).Summary.Add(SummaryItemType.Sum, FieldName:=Col.FieldName, DisplayFormat:="{0:n2}")
        view.Columns(Col.FieldName).SummaryItem.Appearance.BackColor = Color.WhiteSmoke
        view.Columns(Col.FieldName).SummaryItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far


        Dim item2 As New GridGroupSummaryItem
        item2 = view.GroupSummary.Add(SummaryItemType.Sum, Col.FieldName, Col)
        item2.DisplayFormat = "SubTOTAL {0:n2}"

        'Group Quantity Accepted Product +Footer 
        Col = view.Columns("Quantity_Accepted")
        view.Columns(Col.FieldName).Summary.Clear()
        view.Columns(Col.FieldName).Summary.Add(SummaryItemType.Sum, FieldName:=Col.FieldName, DisplayFormat:="{0:n2}")
        view.Columns(Col.FieldName).SummaryItem.Appearance.BackColor = Color.WhiteSmoke
        view.Columns(Col.FieldName).SummaryItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far


        Dim item3 As New GridGroupSummaryItem
        item3 = view.GroupSummary.Add(SummaryItemType.Sum, Col.FieldName, Col)
        item3.DisplayFormat = "SubTOTAL {0:n2}"

        'Group Amount Product +Footer 
        Col = view.Columns("Amount")
        view.Columns(Col.FieldName).Summary.Clear()
        view.Columns(Col.FieldName).Summary.Add(SummaryItemType.Sum, FieldName:=Col.FieldName, DisplayFormat:="{0:n2}")
        view.Columns(Col.FieldName).SummaryItem.Appearance.BackColor = Color.WhiteSmoke
        view.Columns(Col.FieldName).SummaryItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far


        Dim item4 As New GridGroupSummaryItem
        item4 = view.GroupSummary.Add(SummaryItemType.Sum, Col.FieldName, Col)
        item4.DisplayFormat = "SubTOTAL {0:n2}"


    End Sub

    Private Sub frmReceivedMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on each activation so the title bar keeps showing current user details when the
        ' user switches back to this form.
        LoadUserInfoOnTitlBar(Me)
    End Sub

    Private Sub frmReceivedMain_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Allows at most one detail form: SingleOrDefault throws if two frmReceivedDetail forms were
    ''' open.
    ''' </summary>
    Private Sub DisplayEditForm()
        'Fetches the number of Form Editing instances
        Dim HowMany = (From f As Form In FetchMyOpenForms() Where TypeOf f Is frmReceivedDetail Select f).Count
        If HowMany > 0 Then
            Dim ObjfrmEdit = (From f As Form In FetchMyOpenForms() Where TypeOf f Is frmReceivedDetail Select CType(f, frmReceivedDetail)).SingleOrDefault
            ' The form is editable only when IsUpdate is True. An already open form only has its
            ' ReadOnly state updated and is not shown again.
            ObjfrmEdit.ReadOnly = IIf(IsUpdate = True, False, True) : Exit Sub
        Else
            'Assume No Form is currently open
            Dim FrmEdit As New frmReceivedDetail
            ' Title is the module name, this form's Name and the _Edit text, joined by separators.
            FrmEdit.Text = ModuleM + " / " + Name + " " + _Edit
            FrmEdit.ReadOnly = IIf(IsUpdate = True, False, True)
            FrmEdit.Dock = DockStyle.Fill
            ' Show does not wait for the detail form to close, so the caller continues as soon as
            ' the form appears.
            FrmEdit.Show()
        End If

    End Sub
    Private Sub ToolStripButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertItem.Click
        '   Can we display the Detail form
        Try
            ' Stops without opening the form when CanAddNewRecord returns False.
            If Not CanAddNewRecord() Then Exit Sub

            ' Marks the request as a new record before DisplayEditForm reads IsUpdate.
            IsUpdate = False
            DisplayEditForm()

        Catch ex As Exception
            MyPresentException(ex, _Error)
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshItem.Click
        Try
            ' The tax view uses its own table builder, grid setup and tax grouping. The plain view
            ' gets no grouping here.
            If chkTaxView.Checked = True Then
                GridControl1.DataSource = BuildReceivedTable2(False, 0)
                InitializeReceivedGrid2()
                GroupAllDataTax()
                Me.Refresh()
            Else
                GridControl1.DataSource = BuildReceivedTable(False, 0)
                InitializeReceivedGrid()
                Me.Refresh()
            End If
        Catch ex As Exception
            ' Unlike the other handlers, a refresh error goes to a plain message box.
            MessageBox.Show("" & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs both from the toolbar and on a double-click of the grid.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditItem.Click, GridView.DoubleClick
        ' With no rows there is nothing to edit, so the handler does nothing.
        If CType(GridControl1.MainView, GridView).RowCount = 0 Then
        Else
            Try
                ' Reads the focused row's pending amount and converts it with CLng, which throws
                ' on a non-numeric value; the Catch below handles that.
                _pendingAmount = CLng(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("")))
                ' The comparison reads as (_pendingAmount > 0) = False, so rows with a zero or
                ' negative pending amount cannot be edited.
                If IsNothing(_pendingAmount) Or _pendingAmount > 0 = False Then
                    Exit Sub
                End If
                If CType(GridControl1.MainView, GridView).RowCount = 0 Then
                    Exit Sub
                End If
                ' These flags are True only while DisplayEditForm runs. Because Show returns at
                ' once, the detail form has to read them while it is being created and shown.
                IsDataLoaded = True
                IsSaved = True
                AppFlags.IsEditMode = True
                DisplayEditForm()
                IsDataLoaded = False
                IsSaved = False
                AppFlags.IsEditMode = False
            Catch ex As Exception
                ' Resets the same flags on failure so a later Create does not run in edit mode.
                IsDataLoaded = False
                IsSaved = False
                AppFlags.IsEditMode = False
                MyPresentException(ex, _Error)
            End Try
        End If
    End Sub


End Class
