''' <summary>
''' The names under which the cash list's pieces reach its one grid, its one grid view, its count
''' label, date pickers and its own procedures, each returning or calling the one in use.
''' </summary>
Partial Public Class frmCashMain

    ''' <summary>
    ''' Gives the cash list form extra read-only names for a few of its controls, plus thin
    ''' procedures that call the form's own routines. Every grid-control alias returns GrdData and
    ''' every grid-view alias returns GrdList, so code using any of these names acts on the same
    ''' object. Changing one backing field therefore retargets all of its aliases at once. The
    ''' procedures add no logic of their own: they pass their arguments on unchanged and return the
    ''' callee's result.
    ''' </summary>
    Friend ReadOnly Property CTRLGridCashSales As DevExpress.XtraGrid.GridControl
        Get
            Return GrdData
        End Get
    End Property

    Friend ReadOnly Property GridCash As DevExpress.XtraGrid.GridControl
        Get
            Return GrdData
        End Get
    End Property

    Friend ReadOnly Property RepViewer As DevExpress.XtraGrid.GridControl
        Get
            Return GrdData
        End Get
    End Property

    Friend ReadOnly Property cashGrd As DevExpress.XtraGrid.GridControl
        Get
            Return GrdData
        End Get
    End Property

    Friend ReadOnly Property grdCash As DevExpress.XtraGrid.GridControl
        Get
            Return GrdData
        End Get
    End Property

    Friend ReadOnly Property grdGrid1 As DevExpress.XtraGrid.GridControl
        Get
            Return GrdData
        End Get
    End Property

    Friend ReadOnly Property grdLoadBook As DevExpress.XtraGrid.GridControl
        Get
            Return GrdData
        End Get
    End Property

    Friend ReadOnly Property grid_BillBrowse As DevExpress.XtraGrid.GridControl
        Get
            Return GrdData
        End Get
    End Property

    ''' <summary>
    ''' Each view alias reads GrdList on every access instead of keeping its own copy, so these
    ''' names always see whatever view the field holds at that moment.
    ''' </summary>
    Friend ReadOnly Property CashGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GrdList
        End Get
    End Property

    Friend ReadOnly Property GridCashSOS As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GrdList
        End Get
    End Property

    Friend ReadOnly Property RepGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GrdList
        End Get
    End Property

    Friend ReadOnly Property View_BillBrowse As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GrdList
        End Get
    End Property

    Friend ReadOnly Property dtlGrdView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GrdList
        End Get
    End Property

    Friend ReadOnly Property grdViewLoadBook As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GrdList
        End Get
    End Property

    Friend ReadOnly Property grdvGrid1 As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GrdList
        End Get
    End Property

    Friend ReadOnly Property grvGrupoProduct As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GrdList
        End Get
    End Property

    Friend ReadOnly Property gvCash As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GrdList
        End Get
    End Property

    ''' <summary>
    ''' The count, status and record-count names all resolve to lblRecordCount, so text set through
    ''' one name replaces text set through another.
    ''' </summary>
    Friend ReadOnly Property CountLabel As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    Friend ReadOnly Property lblCount As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    Friend ReadOnly Property lblStatus As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    Friend ReadOnly Property dtpFromDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtp_FromDate
        End Get
    End Property

    Friend ReadOnly Property dtpToDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtp_ToDate
        End Get
    End Property

    ''' <summary>
    ''' The columns of the grouped view: the cash grid's columns, then its product group totals.
    ''' </summary>
    Private Sub ConfigureGridColumns()
        ConfigureCashGrid()
        GroupAllDataProduct()
    End Sub

    ''' <summary>
    ''' Sets up the cash grid without the product grouping step that ConfigureGridColumns runs after
    ''' it.
    ''' </summary>
    Private Sub ConfigureGridColumns2()
        ConfigureCashGrid()
    End Sub

    ''' <summary>
    ''' F defaults to zero when omitted and is passed unchanged to BuildCashTable, whose table is
    ''' returned as is.
    ''' </summary>
    Private Function BuildSummaryTable(Optional ByVal F As Byte = 0) As DataTable
        Return BuildCashTable(F)
    End Function

    ''' <summary>
    ''' Both optional arguments default to False and zero, which asks for no grouping, and go
    ''' straight to LoadCashTable; its table is returned unchanged.
    ''' </summary>
    Private Function LoadCashItems(Optional ByVal Group As Boolean = False, Optional ByVal GroupbyIn As Long = 0) As DataTable
        Return LoadCashTable(Group, GroupbyIn)
    End Function
End Class
