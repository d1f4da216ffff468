''' <summary>
''' The names under which the invoice data window's code reaches its grid, its view, its labels and
''' buttons, each returning the control that InitializeComponent creates; and the members its code
''' calls under other names.
''' </summary>
Partial Public Class frmInvoiceData
    Inherits DevExpress.XtraEditors.XtraForm

    Friend ReadOnly Property grdInvoices As DevExpress.XtraGrid.GridControl
        Get
            Return grid
        End Get
    End Property

    Friend ReadOnly Property gcInvoices As DevExpress.XtraGrid.GridControl
        Get
            Return grid
        End Get
    End Property

    Friend ReadOnly Property grdInvoiceData As DevExpress.XtraGrid.GridControl
        Get
            Return grid
        End Get
    End Property

    Friend ReadOnly Property gvInvoices As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gridview
        End Get
    End Property

    Friend ReadOnly Property gvTransactions As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gridview
        End Get
    End Property

    Friend ReadOnly Property gvInvoiceData As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gridview
        End Get
    End Property

    ''' <summary>The label that shows how many rows the period load found.</summary>
    Friend ReadOnly Property lblStatus As DevComponents.DotNetBar.LabelX
        Get
            Return LabelX1
        End Get
    End Property

    ''' <summary>The Excel export button (OnSaveFileClick) and the PDF one (OnExportInvoiceClick).</summary>
    Friend ReadOnly Property btnSaveFile As DevComponents.DotNetBar.ButtonItem
        Get
            Return itemExportXLS
        End Get
    End Property

    Friend ReadOnly Property btnSaveAsPdf As DevComponents.DotNetBar.ButtonItem
        Get
            Return itemPrint
        End Get
    End Property

    ''' <summary>The first and last day of the period that LoadInvoiceData lists.</summary>
    Friend ReadOnly Property dateFrom As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateBegin
        End Get
    End Property

    Friend ReadOnly Property dateTo As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateEnd
        End Get
    End Property

    Private Function LoadInvoiceTable(ByVal bIsOnOpen As Boolean, ByVal lAutoFocusIDNumber As Long) As DataTable
        Return BuildInvoiceGridData(bIsOnOpen, lAutoFocusIDNumber)
    End Function

    ''' <summary>One column for each field of the table the grid was last given.</summary>
    Private Sub InitializeGridColumns()
        gvInvoices.PopulateColumns()
    End Sub

    Private Sub ConfigureGridColumns()
        InitializeGridColumns()
    End Sub

    ''' <summary>A date as the window's SQL texts take it, as the invoice list writes it.</summary>
    Friend Function FormatSqlDate(ByVal value As Date) As String
        Return Support.StringDateHelpers.FormatDateLong(value)
    End Function
End Class
