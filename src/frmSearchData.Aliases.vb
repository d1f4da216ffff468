''' <summary>
''' The names under which the search window's code reaches its search box and its grid, each
''' returning the control that InitializeComponent creates.
''' </summary>
Partial Public Class frmSearchData
    Inherits DevExpress.XtraEditors.XtraForm

    Friend ReadOnly Property mtxSearchValue As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    Friend ReadOnly Property dgvMain As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property DTG_VIEW As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grdView As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property
End Class
