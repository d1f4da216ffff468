''' <summary>
''' The names under which the supplier window's pieces reach its grid, view, toolbar items and boxes,
''' each returning the control that the designer declares, and its procedures.
''' </summary>
Partial Public Class frmSupplier

    ''' <summary>
    ''' BodyGridControl, grdSupplier and GridControl1 all return dgvData, so a DataSource set
    ''' through any of them replaces the list that SaveSupplier reloads.
    ''' </summary>
    Friend ReadOnly Property BodyGridControl As DevExpress.XtraGrid.GridControl
        Get
            Return dgvData
        End Get
    End Property

    ''' <summary>
    ''' BodyMasterView1, DG, GridView2 and gvDg all return GridView1, so focus moved through any
    ''' name is the row that the move, select and edit handlers read.
    ''' </summary>
    Friend ReadOnly Property BodyMasterView1 As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' HandleKeyDown checks Escape against ItemClose.Enabled through this name.
    ''' </summary>
    Friend ReadOnly Property btnClose As DevComponents.DotNetBar.ButtonItem
        Get
            Return ItemClose
        End Get
    End Property

    Friend ReadOnly Property btnExport As DevComponents.DotNetBar.ButtonItem
        Get
            Return itemExport
        End Get
    End Property

    Friend ReadOnly Property btnPrint As DevComponents.DotNetBar.ButtonItem
        Get
            Return ItemPrint
        End Get
    End Property

    ''' <summary>
    ''' Enter selects only while ItemSelect is visible, and the load handler hides it outside the
    ''' English layout.
    ''' </summary>
    Friend ReadOnly Property btnSelect As DevComponents.DotNetBar.ButtonItem
        Get
            Return ItemSelect
        End Get
    End Property

    ''' <summary>
    ''' cmbProvince is the fifth entry box, so its text is saved as the fifth supplier column.
    ''' </summary>
    Friend ReadOnly Property cmbState As System.Windows.Forms.ComboBox
        Get
            Return cmbProvince
        End Get
    End Property

    Friend ReadOnly Property DG As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    Friend ReadOnly Property grdSupplier As DevExpress.XtraGrid.GridControl
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property GridControl1 As DevExpress.XtraGrid.GridControl
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    Friend ReadOnly Property gvDg As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' txt_CodeSupplier and txtSupID reach the same box, whose trimmed text is the identifier that
    ''' the save writes first or matches in its WHERE.
    ''' </summary>
    Friend ReadOnly Property txt_CodeSupplier As System.Windows.Forms.TextBox
        Get
            Return txtSupplierID
        End Get
    End Property

    Friend ReadOnly Property txt_IntituleSupplier As System.Windows.Forms.TextBox
        Get
            Return txtSupplierName
        End Get
    End Property

    Friend ReadOnly Property txtFax As System.Windows.Forms.TextBox
        Get
            Return txtFacsimile
        End Get
    End Property

    Friend ReadOnly Property txtPhone As System.Windows.Forms.TextBox
        Get
            Return txtTelephone
        End Get
    End Property

    Friend ReadOnly Property txtSupID As System.Windows.Forms.TextBox
        Get
            Return txtSupplierID
        End Get
    End Property
    ''' <summary>
    ''' The window's procedures under the names its pieces call them by, each forwarding to the one
    ''' that does it.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)
        ' F5 reaches OnFormInitialize through here, with the key event's sender and arguments.
        OnFormInitialize(sender, e)
    End Sub

    Private Sub InitializeGridColumns2()
        InitializeGridColumns()
    End Sub

    ''' <summary>
    ''' With no arguments this gives LoadSuppliers(False, 0), the same load that SaveSupplier's
    ''' LoadSuppliers() call gets.
    ''' </summary>
    Private Function LoadSupplierTable(Optional ByVal blnIsSearch As Boolean = False, Optional ByVal intSearchForItem As Long = 0) As DataTable
        Return LoadSuppliers(blnIsSearch, intSearchForItem)
    End Function

    Private Sub SaveSupplierClicked(ByVal sender As Object, ByVal e As EventArgs)
        ' The End key also reaches SaveButtonClick, but only while btnLast is enabled.
        SaveButtonClick(sender, e)
    End Sub
End Class
