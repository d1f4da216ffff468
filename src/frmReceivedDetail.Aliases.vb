Imports Support

''' <summary>
''' The names under which the received window's pieces reach its one item grid, its boxes, checks,
''' tabs and viewer and its own procedures, each returning or calling the one in use.
''' </summary>
Partial Public Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This name and the nine that follow all return dgvData. Rows, columns or a data source set
    ''' through any one of them show under every other name, and replacing dgvData changes all ten.
    ''' </summary>
    Friend ReadOnly Property dgDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgLot As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvInvoice As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvList As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvReceive As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvReceived As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvReceivedItems As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grdDescription As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grid_tech As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grvBatch As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    ''' <summary>
    ''' The seller names map onto the supplier controls: the address, company name, tax id,
    ''' telephone and fax names each return one separate box.
    ''' </summary>
    Friend ReadOnly Property txtSellerAddress As System.Windows.Forms.TextBox
        Get
            Return txtAddress
        End Get
    End Property

    Friend ReadOnly Property txtSellerCompany As System.Windows.Forms.TextBox
        Get
            Return txtSupplierName
        End Get
    End Property

    Friend ReadOnly Property txtSellerVatNo As System.Windows.Forms.TextBox
        Get
            Return txtSupplierTaxID
        End Get
    End Property

    Friend ReadOnly Property txtSellerPhone As System.Windows.Forms.TextBox
        Get
            Return txtTelephone
        End Get
    End Property

    Friend ReadOnly Property txtSellerFax As System.Windows.Forms.TextBox
        Get
            Return txtFacsimile
        End Get
    End Property

    ''' <summary>
    ''' chkAmountFlag and chkVat return the same box, chkVatInclude. Checking it through one name
    ''' checks it under the other, and code reading either name sees one state.
    ''' </summary>
    Friend ReadOnly Property chkAmountFlag As System.Windows.Forms.CheckBox
        Get
            Return chkVatInclude
        End Get
    End Property

    Friend ReadOnly Property chkVat As System.Windows.Forms.CheckBox
        Get
            Return chkVatInclude
        End Get
    End Property

    Friend ReadOnly Property chkAddressFlag1 As System.Windows.Forms.CheckBox
        Get
            Return chkCusEng
        End Get
    End Property

    Friend ReadOnly Property chkAddressFlag2 As System.Windows.Forms.CheckBox
        Get
            Return chkBangkok
        End Get
    End Property

    ''' <summary>
    ''' chkDetail and chkShowDetails are one box, chkShowDetail.
    ''' </summary>
    Friend ReadOnly Property chkDetail As System.Windows.Forms.CheckBox
        Get
            Return chkShowDetail
        End Get
    End Property

    Friend ReadOnly Property chkShowDetails As System.Windows.Forms.CheckBox
        Get
            Return chkShowDetail
        End Get
    End Property

    ''' <summary>
    ''' txtContactName, txtCoverCustomer and txtCoverName all return txtCusName. Clearing it under
    ''' any of these names therefore makes PreviewCoverPage stop at its missing-customer check.
    ''' </summary>
    Friend ReadOnly Property txtContactName As System.Windows.Forms.TextBox
        Get
            Return txtCusName
        End Get
    End Property

    Friend ReadOnly Property txtCoverCustomer As System.Windows.Forms.TextBox
        Get
            Return txtCusName
        End Get
    End Property

    Friend ReadOnly Property txtCoverName As System.Windows.Forms.TextBox
        Get
            Return txtCusName
        End Get
    End Property

    Friend ReadOnly Property txtAddressLine1 As System.Windows.Forms.TextBox
        Get
            Return txtCusAddress
        End Get
    End Property

    Friend ReadOnly Property txtAddressLine2 As System.Windows.Forms.TextBox
        Get
            Return txtCusAmphur
        End Get
    End Property

    Friend ReadOnly Property txtAddressLine3 As System.Windows.Forms.TextBox
        Get
            Return txtCusProvince
        End Get
    End Property

    Friend ReadOnly Property txtAddressLine4 As System.Windows.Forms.TextBox
        Get
            Return txtCusPostCode
        End Get
    End Property

    Friend ReadOnly Property txtPhoneNo As System.Windows.Forms.TextBox
        Get
            Return txtCusPhone
        End Get
    End Property

    ''' <summary>
    ''' The item search and product code names share txtSearch, so setting one overwrites the other.
    ''' </summary>
    Friend ReadOnly Property txtItemSearch As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    Friend ReadOnly Property txtProductCode As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    Friend ReadOnly Property txtReceivedNo As System.Windows.Forms.TextBox
        Get
            Return txtReceivedID
        End Get
    End Property

    Friend ReadOnly Property txtReceivedQty As System.Windows.Forms.TextBox
        Get
            Return txtQty
        End Get
    End Property

    ''' <summary>
    ''' SuperTabControl4 and tabMain are both tabReceived. PreviewCoverPage selects tabCoverPage,
    ''' which is tabItemPrint, through tabMain.
    ''' </summary>
    Friend ReadOnly Property SuperTabControl4 As DevComponents.DotNetBar.SuperTabControl
        Get
            Return tabReceived
        End Get
    End Property

    Friend ReadOnly Property tabMain As DevComponents.DotNetBar.SuperTabControl
        Get
            Return tabReceived
        End Get
    End Property

    Friend ReadOnly Property tabCoverPage As DevComponents.DotNetBar.SuperTabItem
        Get
            Return tabItemPrint
        End Get
    End Property

    ''' <summary>
    ''' swCoverPage is Viewer2. InitializeLayout inserts its page-type picker and a separator into
    ''' this viewer's toolbar, and each cover-page handler shows its report document here.
    ''' </summary>
    Friend ReadOnly Property swCoverPage As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return Viewer2
        End Get
    End Property

    ''' <summary>
    ''' pnlCoverPage is Panel3, which UpdateEnabledState enables or disables to follow chkCoverPage.
    ''' </summary>
    Friend ReadOnly Property pnlCoverPage As System.Windows.Forms.Panel
        Get
            Return Panel3
        End Get
    End Property

    ''' <summary>
    ''' Returns dtpDateInvoice, so callers get a DateTimePicker under this name.
    ''' </summary>
    Friend ReadOnly Property CurrencyTextBoxX11 As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateInvoice
        End Get
    End Property

    Friend ReadOnly Property cmbVatType As System.Windows.Forms.ComboBox
        Get
            Return cmbTaxType
        End Get
    End Property

    ''' <summary>
    ''' chkDiscAmount is a RadioButton. With the default AutoCheck it is cleared when another radio
    ''' button in the same container is chosen, and clicking it again does not uncheck it.
    ''' </summary>
    Friend ReadOnly Property chkDiscAmount As System.Windows.Forms.RadioButton
        Get
            Return optDiscountBaht
        End Get
    End Property

    Friend ReadOnly Property txtBillDiscPercent As System.Windows.Forms.TextBox
        Get
            Return txtDiscountPercent
        End Get
    End Property

    Friend ReadOnly Property txtDiscTot As System.Windows.Forms.TextBox
        Get
            Return txtDiscount
        End Get
    End Property

    Friend ReadOnly Property txtBillDiscAmt As System.Windows.Forms.TextBox
        Get
            Return txtSpecialDiscount
        End Get
    End Property

    ''' <summary>
    ''' The totals names cross over: txtTotalAmt returns txtGrandTotal, while txtGrandTot returns
    ''' txtNetTotal. A value written to txtGrandTot therefore lands in the net total box.
    ''' </summary>
    Friend ReadOnly Property txtTotalAmt As System.Windows.Forms.TextBox
        Get
            Return txtGrandTotal
        End Get
    End Property

    Friend ReadOnly Property txtGrandTot As System.Windows.Forms.TextBox
        Get
            Return txtNetTotal
        End Get
    End Property

    Friend ReadOnly Property txtVatTot As System.Windows.Forms.TextBox
        Get
            Return txtVat
        End Get
    End Property

    ''' <summary>The main window, whose open product windows the item grid's keys switch.</summary>
    Private ReadOnly Property frmMDI As Form
        Get
            ' This is looked up through ReportContext on every read rather than stored, so it
            ' follows whichever document is active at that moment.
            Return ReportContext.ActiveDocument.MainWindow
        End Get
    End Property

    Private Function LoadReceivedDetail2(Optional ByVal filter As String = "") As Boolean
        ' Passes the filter straight on, so an omitted filter reaches LoadReceivedDetail as an
        ' empty string.
        Return LoadReceivedDetail(filter)
    End Function

    Private Sub ValidateAndSave(ByVal sender As Object, ByVal e As EventArgs)
        ' Forwards the same sender and arguments, so OnValidateAndRefresh cannot tell it was
        ' reached through this name.
        OnValidateAndRefresh(sender, e)
    End Sub

    ''' <summary>Closing the window disposes it, as ObjectDisposer does.</summary>
    Private Sub UnLockedBy()
        ' Passes the window itself, so no control on it should be used after this call.
        ObjectDisposer.Invoke(Me)
    End Sub

    Private Sub LoadDetails()
        ' The text returned by SaveDescription replaces whatever txtDetail held.
        txtDetail.Text = SaveDescription()
    End Sub
End Class
