Imports Support

''' <summary>
''' The names under which the list's pieces reach its one grid, its one grid view and its
''' controls, each returning the control that the designer declares.
''' </summary>
Partial Public Class frmInvoiceMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All seven grid names, from this one through InvCopiesGridControl, return DataGridsm.
    ''' Whatever is done to the grid through one name, such as the GridBinder calls and exports made
    ''' on gridInvMain, is seen through every other name.
    ''' </summary>
    Friend ReadOnly Property gridInvMain As DevExpress.XtraGrid.GridControl
        Get
            Return DataGridsm
        End Get
    End Property

    Friend ReadOnly Property GrdInvoices As DevExpress.XtraGrid.GridControl
        Get
            Return DataGridsm
        End Get
    End Property

    Friend ReadOnly Property txtDetail As DevExpress.XtraGrid.GridControl
        Get
            Return DataGridsm
        End Get
    End Property

    Friend ReadOnly Property gcParts As DevExpress.XtraGrid.GridControl
        Get
            Return DataGridsm
        End Get
    End Property

    Friend ReadOnly Property gcInvoice As DevExpress.XtraGrid.GridControl
        Get
            Return DataGridsm
        End Get
    End Property

    Friend ReadOnly Property Grid_Invoice As DevExpress.XtraGrid.GridControl
        Get
            Return DataGridsm
        End Get
    End Property

    Friend ReadOnly Property InvCopiesGridControl As DevExpress.XtraGrid.GridControl
        Get
            Return DataGridsm
        End Get
    End Property

    ''' <summary>
    ''' All eleven view names, from this one through gvInvoices, return dgv. GroupAllData works
    ''' through GridView21 and ConfirmAndBuildGroupSummaries through gridViewInvMain, yet both clear
    ''' and rebuild the group summaries of this one view. Whichever runs last decides the footers.
    ''' The Editable settings made through GridView21 and tlInvoiceList also land on dgv.
    ''' </summary>
    Friend ReadOnly Property gridViewInvMain As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return dgv
        End Get
    End Property

    Friend ReadOnly Property GrdView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return dgv
        End Get
    End Property

    Friend ReadOnly Property gvInvoice As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return dgv
        End Get
    End Property

    Friend ReadOnly Property gvParts As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return dgv
        End Get
    End Property

    Friend ReadOnly Property GridViewInvoice As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return dgv
        End Get
    End Property

    Friend ReadOnly Property InvCopiesGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return dgv
        End Get
    End Property

    Friend ReadOnly Property txtDetail_DetailGrid As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return dgv
        End Get
    End Property

    Friend ReadOnly Property GridView_Products As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return dgv
        End Get
    End Property

    Friend ReadOnly Property GridView21 As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return dgv
        End Get
    End Property

    Friend ReadOnly Property tlInvoiceList As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return dgv
        End Get
    End Property

    Friend ReadOnly Property gvInvoices As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return dgv
        End Get
    End Property

    ''' <summary>
    ''' SearchDateControl, FirstInputControl and txtCopiesFilter all return txtSearch.
    ''' ApplyFormDefaults therefore clears txtSearch and lines ChkSearchProduct up to its right
    ''' edge, and BuildInvoiceTable reads the same text box.
    ''' </summary>
    Friend ReadOnly Property SearchDateControl As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    Friend ReadOnly Property FirstInputControl As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    Friend ReadOnly Property txtCopiesFilter As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    ''' <summary>
    ''' ApplyFormDefaults sets the back colour of LabelX1 through this name.
    ''' </summary>
    Friend ReadOnly Property InvoiceDateControl As DevComponents.DotNetBar.LabelX
        Get
            Return LabelX1
        End Get
    End Property

    ''' <summary>
    ''' Both table loaders set the count text on lblRecordCount directly, so this name reaches that
    ''' same label.
    ''' </summary>
    Friend ReadOnly Property lblCopiesCount As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    ''' <summary>
    ''' pnlCopiesInfo, lnkShowAll and lblRecordUnit all return lblInfo. When LoadInvoiceTable places
    ''' lblRecordUnit and BuildInvoiceTable places lblInfo, both are moving one label to the right
    ''' of the count label.
    ''' </summary>
    Friend ReadOnly Property pnlCopiesInfo As System.Windows.Forms.Label
        Get
            Return lblInfo
        End Get
    End Property

    Friend ReadOnly Property lnkShowAll As System.Windows.Forms.Label
        Get
            Return lblInfo
        End Get
    End Property

    Friend ReadOnly Property lblRecordUnit As System.Windows.Forms.Label
        Get
            Return lblInfo
        End Get
    End Property

    Friend ReadOnly Property btnPrintCopies As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnPrint
        End Get
    End Property

    Friend ReadOnly Property btnSendCopies As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnSend
        End Get
    End Property

    ''' <summary>
    ''' BuildInvoiceTable enables btnDelete, which turns on btnRemove.
    ''' </summary>
    Friend ReadOnly Property btnDelete As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnRemove
        End Get
    End Property

    Friend ReadOnly Property pnlInvoice As System.Windows.Forms.GroupBox
        Get
            Return pnlMain
        End Get
    End Property

    ''' <summary>
    ''' LoadInvoiceTable sets chk1.Checked and chk2.Checked, so each load resets chkPaid and
    ''' ChkGroupMode.
    ''' </summary>
    Friend ReadOnly Property chk1 As System.Windows.Forms.CheckBox
        Get
            Return chkPaid
        End Get
    End Property

    Friend ReadOnly Property chk2 As System.Windows.Forms.CheckBox
        Get
            Return ChkGroupMode
        End Get
    End Property

    ''' <summary>
    ''' Passes both arguments unchanged to BuildInvoiceTable, which has the same defaults.
    ''' OnFormLoad reaches the batch query through this name.
    ''' </summary>
    Private Function BuildInvoiceTable2(Optional ByVal isParent As Boolean = False, Optional ByVal parentID As Long = 0) As DataTable
        Return BuildInvoiceTable(isParent, parentID)
    End Function

    ''' <summary>
    ''' Forwards the mode to LoadInvoiceTable. There, 0 and 1 add the company and date filter, and
    ''' any other value runs the base query with no filter.
    ''' </summary>
    Private Function LoadInvoiceData(ByVal mode As Byte) As DataTable
        Return LoadInvoiceTable(mode)
    End Function

    ''' <summary>
    ''' Both Load handlers call this, so the grid setup can run twice when the form opens.
    ''' </summary>
    Private Sub InitializeInvoiceGrid()
        InitializeInvoiceGrid2()
    End Sub

    Private Sub InitializeInvoiceGridColumns()
        InitializeGridColumns()
    End Sub

    Private Sub ConfigureGridColumns2()
        ConfigureGridColumns()
    End Sub

    ''' <summary>
    ''' OnKeyDown calls this, so its key opens the same save-and-export path as the two export menu
    ''' items.
    ''' </summary>
    Private Sub HandleSaveClick(ByVal sender As Object, ByVal e As EventArgs)
        SaveAndOpenExportedFile(sender, e)
    End Sub

    ''' <summary>Closing the list disposes it and refreshes it, as ObjectDisposer and FormRefresher do.</summary>
    Private Sub CheckUpdate_Bill(ByVal window As Form)
        ObjectDisposer.Invoke(window)
    End Sub

    ''' <summary>
    ''' OnFormClosed calls this after CheckUpdate_Bill, so the window is passed to FormRefresher
    ''' only after ObjectDisposer has had it.
    ''' </summary>
    Private Sub unSelectToolMain(ByVal window As Form)
        FormRefresher.Invoke(window)
    End Sub

    ''' <summary>Shows the message window and returns the user's answer.</summary>
    Private Function ShowInvoicesReport(ByVal window As Form) As DialogResult
        Return ModalDialogShower.Invoke(window)
    End Function

    ''' <summary>Compares the two texts, as SlotHolder106 does.</summary>
    Private Function DoPreview(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return SlotHolder106.Invoke(left, right, textCompare)
    End Function

    ''' <summary>
    ''' FormatSqlDate and ToSqlDate both return FormatDateLong's text. LoadInvoiceTable splices
    ''' ToSqlDate's output between the query fragments, so changing FormatDateLong changes the date
    ''' text in that query.
    ''' </summary>
    Private Shared Function FormatSqlDate(ByVal value As Date) As String
        Return StringDateHelpers.FormatDateLong(value)
    End Function

    Private Shared Function ToSqlDate(ByVal value As Date) As String
        Return StringDateHelpers.FormatDateLong(value)
    End Function

    ''' <summary>The printer check the copies list runs before it fills: CategoryTree's test of the user name.</summary>
    Private NotInheritable Class PFrm
        Friend Shared Function getDefaultPrinter(ByVal userName As String) As Boolean
            Return CategoryTree.Invoke(userName)
        End Function
    End Class
End Class
