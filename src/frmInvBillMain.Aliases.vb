Imports Support

''' <summary>
''' The names under which the bill list's pieces reach its grid, grid view and controls, each
''' returning the control that the designer declares, and the members they call that no piece
''' declared.
''' </summary>
Partial Public Class frmInvBillMain
    Inherits System.Windows.Forms.Form

    ' The bill list grid under the names the pieces call it by.
    Friend ReadOnly Property InvoiceGrid As DevExpress.XtraGrid.GridControl
        Get
            Return gridBillDetails
        End Get
    End Property

    Friend ReadOnly Property GridControl1 As DevExpress.XtraGrid.GridControl
        Get
            Return gridBillDetails
        End Get
    End Property

    Friend ReadOnly Property grdInvoice As DevExpress.XtraGrid.GridControl
        Get
            Return gridBillDetails
        End Get
    End Property

    Friend ReadOnly Property dgvinvdetmain As DevExpress.XtraGrid.GridControl
        Get
            Return gridBillDetails
        End Get
    End Property

    Friend ReadOnly Property gridM10 As DevExpress.XtraGrid.GridControl
        Get
            Return gridBillDetails
        End Get
    End Property

    Friend ReadOnly Property cxgDetaliu As DevExpress.XtraGrid.GridControl
        Get
            Return gridBillDetails
        End Get
    End Property

    ' Its grid view.
    Friend ReadOnly Property gvBill As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gridViewBillDetails
        End Get
    End Property

    Friend ReadOnly Property gvInvoices As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gridViewBillDetails
        End Get
    End Property

    Friend ReadOnly Property grdViewDetl As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gridViewBillDetails
        End Get
    End Property

    Friend ReadOnly Property grv_gdn_invoice_dtl As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gridViewBillDetails
        End Get
    End Property

    Friend ReadOnly Property cxgSerieFHNumbers As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gridViewBillDetails
        End Get
    End Property

    Friend ReadOnly Property IcodgvData As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gridViewBillDetails
        End Get
    End Property

    ' The title, the bill date, the count label and the search box.
    Friend ReadOnly Property lblTitle As DevComponents.DotNetBar.LabelX
        Get
            Return lblScreenHeader
        End Get
    End Property

    Friend ReadOnly Property InvoiceDatePicker As System.Windows.Forms.DateTimePicker
        Get
            Return dtmBillDate
        End Get
    End Property

    Friend ReadOnly Property lblCount As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    Friend ReadOnly Property lblTotalRecords As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    Friend ReadOnly Property lblTotal As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    Friend ReadOnly Property tNomTiers As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    ''' <summary>
    ''' Whether the list's columns can be edited and are shown, where a column sets no other value.
    ''' </summary>
    Private Const DEFAULT_EDIT As Boolean = False
    Private Const DEFAULT_COL_Visible As Boolean = True

    ''' <summary>
    ''' The column captions, read from the program's string table.
    ''' </summary>
    Private ReadOnly Property dicLabelsStore(ByVal index As Integer) As String
        Get
            Return StringTable2.GetString(index)
        End Get
    End Property

    ''' <summary>
    ''' The list's messages and field names, read from the program's string table.
    ''' </summary>
    Private NotInheritable Class lgc
        Friend Shared Function getMsg(ByVal index As Integer) As String
            Return StringTable2.GetString(index)
        End Function
    End Class

    ''' <summary>
    ''' A date as the list's queries take it (StringDateHelpers.FormatDateLong).
    ''' </summary>
    Private Function FormatSqlDate(ByVal value As Date) As String
        Return StringDateHelpers.FormatDateLong(value)
    End Function

    Private Function FormatDateForSql(ByVal value As Object) As String
        Return FormatSqlDate(CDate(value))
    End Function

    ''' <summary>
    ''' The number of rows the query returns (clsDataBase.RecordCount).
    ''' </summary>
    Private Function GroupBillRowCount(ByVal database As clsDataBase, ByVal sql As String) As Long
        Return database.RecordCount(sql)
    End Function
End Class
