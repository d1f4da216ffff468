Partial Public Class frmQuotationDetail
    ' The window's controls under the other names that its pieces and the quotation reports use:
    ' each returns the control that the designer creates.

    ' The item grid.
    Friend ReadOnly Property grdQuotationDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvItems As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grdBatch As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property detailGrid As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grdItems As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvItemList As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvItem As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property dgvQuotationItems As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    Friend ReadOnly Property grdData As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return dgvData
        End Get
    End Property

    ' The discount-as-amount option.
    Friend ReadOnly Property chkFlatDiscount As System.Windows.Forms.RadioButton
        Get
            Return optDiscountBaht
        End Get
    End Property

    Friend ReadOnly Property chkDiscountAsAmount As System.Windows.Forms.RadioButton
        Get
            Return optDiscountBaht
        End Get
    End Property

    ' The item search box.
    Friend ReadOnly Property txtItemCode As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    Friend ReadOnly Property cmbTo As System.Windows.Forms.TextBox
        Get
            Return txtSearch
        End Get
    End Property

    ' The order number box, focused once a customer is chosen.
    Friend ReadOnly Property m_frmAutoComplete As System.Windows.Forms.ComboBox
        Get
            Return cmbOrderNo
        End Get
    End Property

    ' The quotation number.
    Friend ReadOnly Property txtQuotationNo As System.Windows.Forms.TextBox
        Get
            Return txtQuotationId
        End Get
    End Property

    ' The contact person.
    Friend ReadOnly Property txtContactName As System.Windows.Forms.TextBox
        Get
            Return txtContactPerson
        End Get
    End Property

    Friend ReadOnly Property cmbContact As System.Windows.Forms.TextBox
        Get
            Return txtContactPerson
        End Get
    End Property

    ' The button that adds items (the product search).
    Friend ReadOnly Property btnAddItem As System.Windows.Forms.Button
        Get
            Return btnSearchProduct
        End Get
    End Property

    ' The tab control.
    Friend ReadOnly Property tabMain As DevComponents.DotNetBar.SuperTabControl
        Get
            Return tabDataMain
        End Get
    End Property

    Friend ReadOnly Property tabQuotation As DevComponents.DotNetBar.SuperTabControl
        Get
            Return tabDataMain
        End Get
    End Property

    Friend ReadOnly Property superTabControl As DevComponents.DotNetBar.SuperTabControl
        Get
            Return tabDataMain
        End Get
    End Property

    ' The items tab.
    Friend ReadOnly Property tabItems As DevComponents.DotNetBar.SuperTabItem
        Get
            Return tabItemData
        End Get
    End Property

    ' The print preview tab.
    Friend ReadOnly Property tabPagePreview As DevComponents.DotNetBar.SuperTabItem
        Get
            Return tabItemPrint
        End Get
    End Property

    ' The customer name.
    Friend ReadOnly Property cboCustomerName As System.Windows.Forms.TextBox
        Get
            Return txtCustomerName
        End Get
    End Property

    Friend ReadOnly Property txtCustomernm As System.Windows.Forms.TextBox
        Get
            Return txtCustomerName
        End Get
    End Property

    ' The report viewer.
    Friend ReadOnly Property arvSpreeViewer As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return viewer1
        End Get
    End Property

    Friend ReadOnly Property secQuotationDetail As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return viewer1
        End Get
    End Property

    Friend ReadOnly Property ReportViewer As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return viewer1
        End Get
    End Property

    ' The days between quotation date and due date.
    Friend ReadOnly Property lblDayCount As System.Windows.Forms.Label
        Get
            Return lblValidDays
        End Get
    End Property

    Friend ReadOnly Property txtDayDifference As System.Windows.Forms.Label
        Get
            Return lblValidDays
        End Get
    End Property

    ' The quotation date.
    Friend ReadOnly Property dtpFromDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateQuotation
        End Get
    End Property

    Friend ReadOnly Property dtQuotationDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateQuotation
        End Get
    End Property

    ' The due (valid till) date.
    Friend ReadOnly Property dtpToDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateDue
        End Get
    End Property

    Friend ReadOnly Property dtValidTill As System.Windows.Forms.DateTimePicker
        Get
            Return dtpDateDue
        End Get
    End Property

    ' The save button.
    Friend ReadOnly Property cmdSave As System.Windows.Forms.Button
        Get
            Return btnSave
        End Get
    End Property

    ' The preview (print) button.
    Friend ReadOnly Property cmdPrint As System.Windows.Forms.Button
        Get
            Return btnPreview
        End Get
    End Property

    Friend ReadOnly Property btnPrint As System.Windows.Forms.Button
        Get
            Return btnPreview
        End Get
    End Property

    ' The delete button.
    Friend ReadOnly Property btnDelete As System.Windows.Forms.Button
        Get
            Return DeleteButton
        End Get
    End Property

    ' The quotation status.
    Friend ReadOnly Property cmbStatusid As System.Windows.Forms.ComboBox
        Get
            Return cmbQStatus
        End Get
    End Property

    Friend ReadOnly Property txtStatus As System.Windows.Forms.ComboBox
        Get
            Return cmbQStatus
        End Get
    End Property

    ' The total before discount and VAT.
    Friend ReadOnly Property txtSubTotal As System.Windows.Forms.TextBox
        Get
            Return txtNetTotal
        End Get
    End Property

    Friend ReadOnly Property txtGrossAmount As System.Windows.Forms.TextBox
        Get
            Return txtNetTotal
        End Get
    End Property

    ' The VAT rate.
    Friend ReadOnly Property txtTaxPercent As System.Windows.Forms.TextBox
        Get
            Return txtVatRate
        End Get
    End Property

    Friend ReadOnly Property txtTaxPerc As System.Windows.Forms.TextBox
        Get
            Return txtVatRate
        End Get
    End Property

    ' The VAT amount.
    Friend ReadOnly Property txtTaxAmount As System.Windows.Forms.TextBox
        Get
            Return txtVat
        End Get
    End Property

    ' The grand total.
    Friend ReadOnly Property txtNetAmount As System.Windows.Forms.TextBox
        Get
            Return txtGrandTotal
        End Get
    End Property

    ' The payment terms.
    Friend ReadOnly Property cmbPaymentTerms As System.Windows.Forms.ComboBox
        Get
            Return cmbPaymentType
        End Get
    End Property

    ' The remark.
    Friend ReadOnly Property txtInternelRemarks As System.Windows.Forms.TextBox
        Get
            Return txtRemark
        End Get
    End Property

    ' The discount rate.
    Friend ReadOnly Property txtDiscountPerc As System.Windows.Forms.TextBox
        Get
            Return txtDiscountPercent
        End Get
    End Property

    ' The discount amount.
    Friend ReadOnly Property txtDiscountAmount As System.Windows.Forms.TextBox
        Get
            Return txtDiscount
        End Get
    End Property

    ''' <summary>
    ''' The program-wide grid settings under the name the item grid reads them by.
    ''' </summary>
    Private NotInheritable Class Globals
        Friend Shared ReadOnly gi_GridFontSize As Single = SystemFonts.DefaultFont.Size
    End Class

    ''' <summary>
    ''' Fills a table from a query: the numbering settings (clsDataBase.SetupFormat).
    ''' </summary>
    Private NotInheritable Class General
        Friend Shared Function FillDt(ByVal db As clsDataBase, ByVal sql As String, ByVal prefix As String, ByVal minus As String, ByVal year As String, ByVal length As String) As DataTable
            Return db.SetupFormat(sql, prefix, minus, year, length)
        End Function
    End Class
End Class
