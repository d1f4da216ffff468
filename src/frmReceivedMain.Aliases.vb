Imports Support

''' <summary>
''' The names under which the received list's pieces reach its one grid, its one grid view, its
''' labels, buttons and boxes and its own procedures, each returning or calling the one in use.
''' </summary>
Partial Public Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' gcDetails and the six grid-control properties after it each return FilterGridControl, so
    ''' data, layout or handlers set through any of these names act on that single control, and
    ''' swapping FilterGridControl changes what all seven names reach at once.
    ''' </summary>
    Friend ReadOnly Property gcDetails As DevExpress.XtraGrid.GridControl
        Get
            Return FilterGridControl
        End Get
    End Property

    Friend ReadOnly Property GC_Received As DevExpress.XtraGrid.GridControl
        Get
            Return FilterGridControl
        End Get
    End Property

    Friend ReadOnly Property GridControl1 As DevExpress.XtraGrid.GridControl
        Get
            Return FilterGridControl
        End Get
    End Property

    Friend ReadOnly Property gcReceived As DevExpress.XtraGrid.GridControl
        Get
            Return FilterGridControl
        End Get
    End Property

    Friend ReadOnly Property grdReceivedOrders As DevExpress.XtraGrid.GridControl
        Get
            Return FilterGridControl
        End Get
    End Property

    Friend ReadOnly Property gcReceivedList As DevExpress.XtraGrid.GridControl
        Get
            Return FilterGridControl
        End Get
    End Property

    Friend ReadOnly Property grdSummary As DevExpress.XtraGrid.GridControl
        Get
            Return FilterGridControl
        End Get
    End Property

    ''' <summary>
    ''' The grid-view names from here through grdReceived all hand back GridView, so a column,
    ''' filter or focused row set through gvDetails is the same one read later through dgvReceived,
    ''' GV_Received or any other name in this run.
    ''' </summary>
    Friend ReadOnly Property gvDetails As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView
        End Get
    End Property

    Friend ReadOnly Property grdViewReceivedOrders As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView
        End Get
    End Property

    Friend ReadOnly Property gvReceivedList As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView
        End Get
    End Property

    Friend ReadOnly Property dgvReceived As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView
        End Get
    End Property

    Friend ReadOnly Property GV_Received As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView
        End Get
    End Property

    Friend ReadOnly Property grdViewProducts As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView
        End Get
    End Property

    Friend ReadOnly Property gvReceived As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView
        End Get
    End Property

    Friend ReadOnly Property grdViewTotal As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView
        End Get
    End Property

    Friend ReadOnly Property dataGrid As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView
        End Get
    End Property

    Friend ReadOnly Property gridReceived As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView
        End Get
    End Property

    Friend ReadOnly Property grdReceived As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView
        End Get
    End Property

    ''' <summary>
    ''' txtProduct reads and writes FilterTB, so text placed through this name is the text the
    ''' FilterTB box shows.
    ''' </summary>
    Friend ReadOnly Property txtProduct As System.Windows.Forms.TextBox
        Get
            Return FilterTB
        End Get
    End Property

    ''' <summary>
    ''' lblCount and lblRowCount share lblRecordCount, while picRowCount, lblBesideCount and
    ''' lblRecords share lblCountTail, so these five names touch just two labels and a write through
    ''' one name overwrites what another name set.
    ''' </summary>
    Friend ReadOnly Property lblCount As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    Friend ReadOnly Property lblRowCount As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    Friend ReadOnly Property picRowCount As System.Windows.Forms.Label
        Get
            Return lblCountTail
        End Get
    End Property

    Friend ReadOnly Property lblBesideCount As System.Windows.Forms.Label
        Get
            Return lblCountTail
        End Get
    End Property

    Friend ReadOnly Property lblRecords As System.Windows.Forms.Label
        Get
            Return lblCountTail
        End Get
    End Property

    ''' <summary>
    ''' btnEdit and ctlFirstOption share EditItem, and btnDelete and ctlSecondOption share
    ''' DeleteItem, so enabling, hiding or relabelling one name changes its twin as well.
    ''' </summary>
    Friend ReadOnly Property btnEdit As DevComponents.DotNetBar.ButtonItem
        Get
            Return EditItem
        End Get
    End Property

    Friend ReadOnly Property ctlFirstOption As DevComponents.DotNetBar.ButtonItem
        Get
            Return EditItem
        End Get
    End Property

    Friend ReadOnly Property btnDelete As DevComponents.DotNetBar.ButtonItem
        Get
            Return DeleteItem
        End Get
    End Property

    Friend ReadOnly Property ctlSecondOption As DevComponents.DotNetBar.ButtonItem
        Get
            Return DeleteItem
        End Get
    End Property

    Friend ReadOnly Property grpMain As System.Windows.Forms.GroupBox
        Get
            Return FilterIncludeGroupBox
        End Get
    End Property

    ''' <summary>
    ''' The value is read from DatabaseModule.UserName on every use and is not kept here, so it
    ''' follows any later change to that shared field; frmReceivedDetail also clears that field and
    ''' uses it to carry a product pick back from frmProduct.
    ''' </summary>
    Private ReadOnly Property LOGIN_USER_NAME As String
        Get
            Return DatabaseModule.UserName
        End Get
    End Property

    ''' <summary>
    ''' The collection covers every form the application has open, not only forms opened from this
    ''' one.
    ''' </summary>
    Private Function FetchMyOpenForms() As FormCollection
        Return Application.OpenForms
    End Function

    ''' <summary>
    ''' The given form goes to FormRefresher.Invoke, the same call frmReceivedDetail makes on itself
    ''' when it closes.
    ''' </summary>
    Private Sub CloseOtherForm(ByVal window As Form)
        FormRefresher.Invoke(window)
    End Sub

    ''' <summary>
    ''' This and the wrappers below it each forward to one method with no steps added, so calling
    ''' either name has the same effect.
    ''' </summary>
    Private Sub LoadInventoryData()
        GroupAllData()
    End Sub

    Private Sub Init_Data_Grid_Detail_Sale()
        InitializeReceivedGrid()
    End Sub

    Private Sub Init_Data_Grid_Sale()
        Initialize()
    End Sub

    Private Sub LoadDataGirdReceive()
        ConfigureGridColumns()
    End Sub

    Private Sub InitializeReceivedGrid2()
        ConfigureGridColumns2()
    End Sub

    Private Sub LoadNewRow()
        DisplayEditForm()
    End Sub

    Private Function BuildReceivedTable2(ByVal kind As Byte, ByVal number As Integer) As DataTable
        Return BuildReceivedTable(kind)
    End Function

    Private Function LoadReceivedList(ByVal mode As Byte) As DataTable
        Return LoadReceivedData(mode)
    End Function

    ''' <summary>
    ''' Each wrapper from here passes sender and e through unchanged, so the called click handler
    ''' sees the original event source and arguments.
    ''' </summary>
    Private Sub LoadFromSale(ByVal sender As Object, ByVal e As EventArgs)
        btnEdit_Click(sender, e)
    End Sub

    Private Sub cmdAddProcess_Click(ByVal sender As Object, ByVal e As EventArgs)
        btnCreate_Click(sender, e)
    End Sub

    Private Sub LoadReceivedGrid(ByVal sender As Object, ByVal e As EventArgs)
        btnRefresh_Click(sender, e)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs)
        OnSaveItemClick(sender, e)
    End Sub

    ''' <summary>
    ''' Close is not called here; the form is only passed to FormCloser.Attach.
    ''' </summary>
    Private Sub cmdCloseForm_Click(ByVal sender As Object, ByVal e As EventArgs)
        FormCloser.Attach(Me)
    End Sub
End Class
