''' <summary>
''' The names under which the customer window's pieces reach its one grid, its one grid view, its
''' boxes and its own procedures, each returning or calling the one in use.
''' </summary>
Partial Public Class frmCustomer

    ''' <summary>
    ''' Each of the seven grid-control names from here to grdCustomers returns the same dgvData
    ''' instance. A data source or layout set through one name is therefore seen through every
    ''' other, and none of these getters creates or caches a control.
    ''' </summary>
    Friend ReadOnly Property gcCUFM As DevExpress.XtraGrid.GridControl
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property gcElgants As DevExpress.XtraGrid.GridControl
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grcCustomer As DevExpress.XtraGrid.GridControl
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grdBill As DevExpress.XtraGrid.GridControl
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grdCustomer As DevExpress.XtraGrid.GridControl
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grdCustomerList As DevExpress.XtraGrid.GridControl
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grdCustomers As DevExpress.XtraGrid.GridControl
        Get
            Return dgvData
        End Get
    End Property

    ''' <summary>
    ''' From here to gvElgants, all eight view names return GridView1. A filter, sort or focused row
    ''' set through any one of them is the same state read through the rest.
    ''' </summary>
    Friend ReadOnly Property CustomerView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    Friend ReadOnly Property DetailView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    Friend ReadOnly Property grdCustDetQuotationView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    Friend ReadOnly Property grvCUFM As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    Friend ReadOnly Property grvCustomerGroup As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    Friend ReadOnly Property gvCustomer As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    Friend ReadOnly Property gvCustomers As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    Friend ReadOnly Property gvElgants As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' CurrentCompany and txtSearchbyName both return txtSearch, so text written through
    ''' CurrentCompany also changes the search box.
    ''' </summary>
    Friend ReadOnly Property CurrentCompany As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    Friend ReadOnly Property txtSearchbyName As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    ''' <summary>
    ''' The property is read-only, so callers can change the label's text but cannot replace the
    ''' label itself.
    ''' </summary>
    Friend ReadOnly Property lblCount As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    ''' <summary>
    ''' The ctlCO_ names map one to one onto separate text boxes, so each name reads and writes only
    ''' its own box; for example, ctlCO_NAME goes to txtCustomerName.
    ''' </summary>
    Friend ReadOnly Property ctlCO_ADDRESS As System.Windows.Forms.TextBox
        Get
            Return txtAddress
        End Get
    End Property

    Friend ReadOnly Property ctlCO_CONTACT_PERSON As System.Windows.Forms.TextBox
        Get
            Return txtContactPerson
        End Get
    End Property

    Friend ReadOnly Property ctlCO_EMAIL As System.Windows.Forms.TextBox
        Get
            Return txtEmail
        End Get
    End Property

    Friend ReadOnly Property ctlCO_FAX As System.Windows.Forms.TextBox
        Get
            Return txtFacsimile
        End Get
    End Property

    Friend ReadOnly Property ctlCO_NAME As System.Windows.Forms.TextBox
        Get
            Return txtCustomerName
        End Get
    End Property

    Friend ReadOnly Property ctlCO_PHONE As System.Windows.Forms.TextBox
        Get
            Return txtTelephone
        End Get
    End Property

    ''' <summary>
    ''' txtId and txtNameEngl resolve to txtCustomerID and txtNameEnglish. If those controls are
    ''' renamed, these getters must be updated with them.
    ''' </summary>
    Friend ReadOnly Property txtId As System.Windows.Forms.TextBox
        Get
            Return txtCustomerID
        End Get
    End Property

    Friend ReadOnly Property txtNameEngl As System.Windows.Forms.TextBox
        Get
            Return txtNameEnglish
        End Get
    End Property

    ''' <summary>
    ''' Both arguments are passed through unchanged, and whatever table LoadCustomers returns comes
    ''' back as is. A call with no arguments sends False and 0.
    ''' </summary>
    Private Function LoadCustomerList(Optional ByVal SearchMode As Boolean = False, Optional ByVal CustomerId As Long = 0) As DataTable
        Return LoadCustomers(SearchMode, CustomerId)
    End Function
End Class
