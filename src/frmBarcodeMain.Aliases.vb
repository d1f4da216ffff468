''' <summary>
''' The names under which the barcode window's pieces reach its one item list, its search box, its
''' combos, its tab control and its viewer, each returning the control that the designer creates.
''' </summary>
Partial Public Class frmBarcodeMain

    ''' <summary>
    ''' Five properties, this one through grdPrintItem, return the same listBarcode grid, so rows,
    ''' columns or settings changed through any name show through all of them; each getter reads the
    ''' field at call time and keeps no copy of its own.
    ''' </summary>
    Friend ReadOnly Property DGView As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return listBarcode
        End Get
    End Property

    Friend ReadOnly Property DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return listBarcode
        End Get
    End Property

    Friend ReadOnly Property dgvItemsList As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return listBarcode
        End Get
    End Property

    Friend ReadOnly Property dgvMain As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return listBarcode
        End Get
    End Property

    Friend ReadOnly Property grdPrintItem As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return listBarcode
        End Get
    End Property

    ''' <summary>
    ''' SearchBox and the next three names all return txtSearch, so the suggestion list that
    ''' InitializeForm and ConfigureAutoComplete attach through SearchBox also serves Txt_ScanCode,
    ''' txtBarcode and txtItemCode.
    ''' </summary>
    Friend ReadOnly Property SearchBox As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    Friend ReadOnly Property Txt_ScanCode As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    Friend ReadOnly Property txtBarcode As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    Friend ReadOnly Property txtItemCode As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    ''' <summary>
    ''' FillSelectionLists fills FirstCombo and SecondCombo with numbers stepped through loops, and
    ''' ThirdCombo and FourthCombo with three looked-up strings each, all reached through these
    ''' names.
    ''' </summary>
    Friend ReadOnly Property FirstCombo As System.Windows.Forms.ComboBox
        Get
            Return BeginA5ComboBox
        End Get
    End Property

    Friend ReadOnly Property SecondCombo As System.Windows.Forms.ComboBox
        Get
            Return BeginA7ComboBox
        End Get
    End Property

    Friend ReadOnly Property ThirdCombo As System.Windows.Forms.ComboBox
        Get
            Return BarcodeStyleComboBox
        End Get
    End Property

    Friend ReadOnly Property FourthCombo As System.Windows.Forms.ComboBox
        Get
            Return BarcodeBoxComboBox
        End Get
    End Property

    ''' <summary>
    ''' Being read-only, these names give callers the control but not a way to replace it.
    ''' </summary>
    Friend ReadOnly Property pnlMain As DevComponents.DotNetBar.SuperTabControl
        Get
            Return STC1
        End Get
    End Property

    Friend ReadOnly Property arvBarcode As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return WRV
        End Get
    End Property

End Class
