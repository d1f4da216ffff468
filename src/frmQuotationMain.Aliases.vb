Partial Public Class frmQuotationMain
    ' The window's controls under the other names that its pieces use: each returns the control
    ' that the designer creates.

    ' The quotation list's grid view.
    Friend ReadOnly Property gvOrderView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return QuotationGridView
        End Get
    End Property

    Friend ReadOnly Property grdViewProduct As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return QuotationGridView
        End Get
    End Property

    Friend ReadOnly Property GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return QuotationGridView
        End Get
    End Property

    Friend ReadOnly Property GridViewQuotationLines As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return QuotationGridView
        End Get
    End Property

    Friend ReadOnly Property gvQuotations As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return QuotationGridView
        End Get
    End Property

    Friend ReadOnly Property gridViewQuotations As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return QuotationGridView
        End Get
    End Property

    Friend ReadOnly Property resultGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return QuotationGridView
        End Get
    End Property

    ' The quotation list's grid.
    Friend ReadOnly Property gcOrder As DevExpress.XtraGrid.GridControl
        Get
            Return QuotationGrid
        End Get
    End Property

    Friend ReadOnly Property GridControlQuotationLines As DevExpress.XtraGrid.GridControl
        Get
            Return QuotationGrid
        End Get
    End Property

    Friend ReadOnly Property gcQuotations As DevExpress.XtraGrid.GridControl
        Get
            Return QuotationGrid
        End Get
    End Property

    Friend ReadOnly Property gridQuotations As DevExpress.XtraGrid.GridControl
        Get
            Return QuotationGrid
        End Get
    End Property

    Friend ReadOnly Property resultGrid As DevExpress.XtraGrid.GridControl
        Get
            Return QuotationGrid
        End Get
    End Property

    ' The item-wise search switch.
    Friend ReadOnly Property itemWiseCheck As System.Windows.Forms.CheckBox
        Get
            Return chkSearchProduct
        End Get
    End Property

    ' The search box.
    Friend ReadOnly Property searchTextEdit As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    ' The edit button.
    Friend ReadOnly Property btnEdit As DevComponents.DotNetBar.ButtonItem
        Get
            Return itemEdit
        End Get
    End Property

    ' The delete button.
    Friend ReadOnly Property btnDelete As DevComponents.DotNetBar.ButtonItem
        Get
            Return itemDelete
        End Get
    End Property

    ' The record count.
    Friend ReadOnly Property lblCount As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    ' The line beside the record count.
    Friend ReadOnly Property lblRecordInfo As System.Windows.Forms.Label
        Get
            Return lblInfo
        End Get
    End Property

    Friend ReadOnly Property lblStatus As System.Windows.Forms.Label
        Get
            Return lblInfo
        End Get
    End Property

    ' The first date of the range.
    Friend ReadOnly Property dtpFrom As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateBegin
        End Get
    End Property

    ' The last date of the range.
    Friend ReadOnly Property dtpTo As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateEnd
        End Get
    End Property

    ''' <summary>
    ''' FormatMyDate under the other name that the list's query calls it by.
    ''' </summary>
    Public Function FormatSqlDate(ByVal MyDate As Date) As String
        Return FormatMyDate(MyDate)
    End Function
End Class
