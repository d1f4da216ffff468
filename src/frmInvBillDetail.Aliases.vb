Imports Support

''' <summary>
''' The names under which the bill window's pieces and its report reach its controls, each returning
''' the control that the designer declares, and the members its pieces call that no piece declared.
''' </summary>
Partial Public Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    ' The bill-line grid.
    Friend ReadOnly Property dgvInvBillDetl As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return ItemsGrid
        End Get
    End Property

    Friend ReadOnly Property dgvBillDetails As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return ItemsGrid
        End Get
    End Property

    Friend ReadOnly Property grdData As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return ItemsGrid
        End Get
    End Property

    Friend ReadOnly Property dgvBillDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return ItemsGrid
        End Get
    End Property

    Friend ReadOnly Property grvInvBillDet As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return ItemsGrid
        End Get
    End Property

    Friend ReadOnly Property DataGridView1 As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return ItemsGrid
        End Get
    End Property

    Friend ReadOnly Property GvDetail As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return ItemsGrid
        End Get
    End Property

    Friend ReadOnly Property DetailGrid As DevComponents.DotNetBar.Controls.DataGridViewX
        Get
            Return ItemsGrid
        End Get
    End Property

    ' The bill preview.
    Friend ReadOnly Property ArViewer As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return ReportViewer
        End Get
    End Property

    Friend ReadOnly Property arvBill As DataDynamics.ActiveReports.Viewer.Viewer
        Get
            Return ReportViewer
        End Get
    End Property

    ' The tab control and its preview tab.
    Friend ReadOnly Property tabBill As DevComponents.DotNetBar.SuperTabControl
        Get
            Return MainTabControl
        End Get
    End Property

    Friend ReadOnly Property SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
        Get
            Return MainTabControl
        End Get
    End Property

    Friend ReadOnly Property tabPreview As DevComponents.DotNetBar.SuperTabItem
        Get
            Return DetailsTab
        End Get
    End Property

    ' The buttons.
    Friend ReadOnly Property BtnAccept As System.Windows.Forms.Button
        Get
            Return SaveButton
        End Get
    End Property

    Friend ReadOnly Property BtnSave As System.Windows.Forms.Button
        Get
            Return SaveButton
        End Get
    End Property

    Friend ReadOnly Property BtnCancel As System.Windows.Forms.Button
        Get
            Return CancelButton
        End Get
    End Property

    ' The bill and due dates.
    Friend ReadOnly Property dtlBillDate As System.Windows.Forms.DateTimePicker
        Get
            Return dtpBillDate
        End Get
    End Property

    Friend ReadOnly Property dtpDueDate As System.Windows.Forms.DateTimePicker
        Get
            Return DueDatePicker
        End Get
    End Property

    Friend ReadOnly Property dtlBillDueDate As System.Windows.Forms.DateTimePicker
        Get
            Return DueDatePicker
        End Get
    End Property

    ' The bill fields.
    Friend ReadOnly Property txtRemarks As System.Windows.Forms.TextBox
        Get
            Return RemarksTextBox
        End Get
    End Property

    Friend ReadOnly Property txtNote As System.Windows.Forms.TextBox
        Get
            Return NoteTextBox
        End Get
    End Property

    Friend ReadOnly Property chkPaid As System.Windows.Forms.CheckBox
        Get
            Return PaidCheckBox
        End Get
    End Property

    Friend ReadOnly Property cmbItemNo As System.Windows.Forms.ComboBox
        Get
            Return ItemComboBox
        End Get
    End Property

    Friend ReadOnly Property cmbCustomerNumber As System.Windows.Forms.ComboBox
        Get
            Return CustomerComboBox
        End Get
    End Property

    Friend ReadOnly Property txtBillNo As System.Windows.Forms.TextBox
        Get
            Return txtBillNumber
        End Get
    End Property

    Friend ReadOnly Property txtBillNO1 As System.Windows.Forms.TextBox
        Get
            Return txtBillNumber
        End Get
    End Property

    ' The customer fields that the customer lookup fills (the same columns as the bill load).
    Friend ReadOnly Property tbCodeClient As System.Windows.Forms.TextBox
        Get
            Return txtParty
        End Get
    End Property

    Friend ReadOnly Property tbAdress As System.Windows.Forms.TextBox
        Get
            Return txtAccount
        End Get
    End Property

    Friend ReadOnly Property tbNumAdd As System.Windows.Forms.TextBox
        Get
            Return txtContact
        End Get
    End Property

    Friend ReadOnly Property tbIdentif As System.Windows.Forms.TextBox
        Get
            Return txtAddress
        End Get
    End Property

    Friend ReadOnly Property tbCodeTva As System.Windows.Forms.TextBox
        Get
            Return txtPhone
        End Get
    End Property

    Friend ReadOnly Property tbIce As System.Windows.Forms.TextBox
        Get
            Return txtMobile
        End Get
    End Property

    ' The print choices that the bill report reads.
    Friend ReadOnly Property txtTitleOriginal As System.Windows.Forms.TextBox
        Get
            Return HeaderInvoiceBox
        End Get
    End Property

    Friend ReadOnly Property txtTitleCopy As System.Windows.Forms.TextBox
        Get
            Return HeaderInvoiceCopyBox
        End Get
    End Property

    Friend ReadOnly Property chkShowLogo As System.Windows.Forms.CheckBox
        Get
            Return ShowLogoCheck
        End Get
    End Property

    Friend ReadOnly Property ChkDateInvoShow As System.Windows.Forms.CheckBox
        Get
            Return DateInvBillCheck
        End Get
    End Property

    Friend ReadOnly Property ChkDateInvoShowMet As System.Windows.Forms.CheckBox
        Get
            Return DateInvBillDueCheck
        End Get
    End Property

    ''' <summary>
    ''' The bill-line grid's amount columns whose values the totals add: the bill amount, the paid
    ''' amount and the balance (see InitializeBillDetailGrid).
    ''' </summary>
    Private Const gTotalBill As Integer = 6
    Private Const gTotalVat As Integer = 7
    Private Const gTotalWith As Integer = 8

    ''' <summary>
    ''' The bill's invoice transaction type (Queries.InvTransType); 0 while none is set.
    ''' </summary>
    Friend InvoiceTypeID As Integer

    ''' <summary>
    ''' Fills the bill type lists with the kinds that SetPropertiesToUI looks up.
    ''' </summary>
    Private Sub LoadListOfValues()
        ddlInwardOutward.Items.Clear()
        ddlInwardOutward.Items.AddRange(New Object() {"Inward", "Outward", "Purchase Order", "Sales & Total Order"})
        ddlRefBillType.Items.Clear()
        ddlRefBillType.Items.AddRange(New Object() {"Purchase Order", "Sales & Total Order"})
    End Sub

    ''' <summary>
    ''' Builds the bill's number text before the preview (LoadBillDetails).
    ''' </summary>
    Private Sub BuildBillDetail()
        LoadBillDetails()
    End Sub
End Class
