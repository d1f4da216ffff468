Partial Public Class frmManageDetail
    ''' <summary>
    ''' The names the window's code gives the controls its designer creates: the list grid (dgc1),
    ''' the search box (txtCode), the entry box (txtDescription), the select/refresh button
    ''' (btnUpdate), the add and abort items (btnInsert, btnCancel) and the record count label
    ''' (lblHeader).
    ''' </summary>
    Friend ReadOnly Property grdManage As DataGridView
        Get
            Return dgc1
        End Get
    End Property

    Friend ReadOnly Property dgvDetailVoucher As DataGridView
        Get
            Return dgc1
        End Get
    End Property

    Friend ReadOnly Property txtSearch As TextBox
        Get
            Return txtCode
        End Get
    End Property

    Friend ReadOnly Property txtRecherche As TextBox
        Get
            Return txtCode
        End Get
    End Property

    Friend ReadOnly Property txtEntry As TextBox
        Get
            Return txtDescription
        End Get
    End Property

    Friend ReadOnly Property btnSelect As Button
        Get
            Return btnUpdate
        End Get
    End Property

    Friend ReadOnly Property btnRefresh As Button
        Get
            Return btnUpdate
        End Get
    End Property

    Friend ReadOnly Property btnAdd As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnInsert
        End Get
    End Property

    Friend ReadOnly Property btnAbort As DevComponents.DotNetBar.ButtonItem
        Get
            Return btnCancel
        End Get
    End Property

    Friend ReadOnly Property lblNombreEnregistrements As Label
        Get
            Return lblHeader
        End Get
    End Property
End Class
