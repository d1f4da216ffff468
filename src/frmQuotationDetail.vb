' Declares the controls and form-level state for a quotation editing window. The window has a data
' tab and a print tab, a DotNetBar grid for line items, customer, employee, date and payment
' fields, totals boxes and an ActiveReports viewer. Every control field is declared WithEvents, so
' event handlers marked with Handles attach to whichever control is assigned to that field. The
' constructor runs InitializeComponent before any handler can fire. The Dispose override releases
' the designer component container and then always hands off to the base Form.
Imports Devcomponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DataDynamics.ActiveReports.Viewer
Imports DataDynamics.ActiveReports.Export.Pdf
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The tab control holds two tab items, tabItemData and tabItemPrint, each paired with a
    ''' SuperTabControlPanel declared just after it.
    ''' </summary>
    Friend WithEvents tabDataMain As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents superTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabItemData As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents superTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tabItemPrint As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The totals area keeps both a VAT rate and a discount percent next to the computed amount
    ''' boxes. Code that recalculates totals has to keep these inputs and the amount fields
    ''' consistent.
    ''' </summary>
    Friend WithEvents txtVatRate As System.Windows.Forms.TextBox
    Friend WithEvents label24 As System.Windows.Forms.Label
    Friend WithEvents txtDiscountPercent As System.Windows.Forms.TextBox
    Friend WithEvents label23 As System.Windows.Forms.Label
    Friend WithEvents label22 As System.Windows.Forms.Label
    Friend WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents txtNetTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtVat As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecialDiscount As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents txtGrandTotal As System.Windows.Forms.TextBox
    Friend WithEvents lblDatePaid As System.Windows.Forms.Label
    Friend WithEvents dtpDatePaid As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkPaidStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintRemark As System.Windows.Forms.CheckBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents groupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The two radio buttons choose between a percent discount and a baht amount discount. They
    ''' pair with txtDiscountPercent and txtDiscount above.
    ''' </summary>
    Friend WithEvents optDiscountPercent As System.Windows.Forms.RadioButton
    Friend WithEvents optDiscountBaht As System.Windows.Forms.RadioButton
    Friend WithEvents chkShowId As System.Windows.Forms.CheckBox
    Friend WithEvents label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a DataGridViewX from DevComponents.DotNetBar.Controls rather than a plain
    ''' DataGridView, so its styling and extra members come from that library.
    ''' </summary>
    Friend WithEvents dgvData As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnSearchProduct As System.Windows.Forms.Button
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The ActiveReports Viewer shows report documents inside the form. The PDF export namespace is
    ''' imported alongside it.
    ''' </summary>
    Friend WithEvents viewer1 As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents label25 As System.Windows.Forms.Label
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerTaxId As System.Windows.Forms.TextBox
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerId As System.Windows.Forms.TextBox
    Friend WithEvents txtFacsimile As System.Windows.Forms.TextBox
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchCustomer As System.Windows.Forms.Button
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents chkAutoId As System.Windows.Forms.CheckBox
    Friend WithEvents txtQuotationId As System.Windows.Forms.TextBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents btnEmployee As System.Windows.Forms.Button
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents cmbPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTaxType As System.Windows.Forms.ComboBox
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents dtpDateDue As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDateQuotation As System.Windows.Forms.DateTimePicker
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents chkShowLogo As System.Windows.Forms.CheckBox
    Friend WithEvents label16 As System.Windows.Forms.Label
    Friend WithEvents dtpDateDeliver As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkShowDateDeliver As System.Windows.Forms.CheckBox
    Friend WithEvents btnBank As System.Windows.Forms.Button
    Friend WithEvents cmbBank As System.Windows.Forms.ComboBox
    Friend WithEvents txtBankBranch As System.Windows.Forms.TextBox
    Friend WithEvents label29 As System.Windows.Forms.Label
    Friend WithEvents txtBankRef As System.Windows.Forms.TextBox
    Friend WithEvents label28 As System.Windows.Forms.Label
    Friend WithEvents label27 As System.Windows.Forms.Label
    Friend WithEvents cmbPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents label31 As System.Windows.Forms.Label
    Friend WithEvents cmbQStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtContactPerson As System.Windows.Forms.TextBox
    Friend WithEvents btnQStatus As System.Windows.Forms.Button
    Friend WithEvents label30 As System.Windows.Forms.Label
    Friend WithEvents chkProduct As System.Windows.Forms.CheckBox
    Friend WithEvents chkDateDue As System.Windows.Forms.CheckBox
    Friend WithEvents chkDateQuotation As System.Windows.Forms.CheckBox
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents label34 As System.Windows.Forms.Label
    Friend WithEvents chkPrintBarcode As System.Windows.Forms.CheckBox
    Friend WithEvents txtCalDate As System.Windows.Forms.TextBox
    Friend WithEvents chkPrintApprover As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintSale As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowDetail As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintDescription As System.Windows.Forms.CheckBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents lblCondition As System.Windows.Forms.Label
    Friend WithEvents lblManual As System.Windows.Forms.Label
    Friend WithEvents chkManual As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The move buttons go with dgvData and the row ordering in that grid.
    ''' </summary>
    Friend WithEvents btnMoveDown As System.Windows.Forms.Button
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button

    ''' <summary>
    ''' Both tick counters are Long, the same type as DateTime.Ticks. Neither has an initializer, so
    ''' both start at zero for each new form instance.
    ''' </summary>
    Private _pendingTicks As Long
    Private _loadedTicks As Long

    ''' <summary>
    ''' A new form starts with this flag False. Anything that needs edit behaviour must set it
    ''' before the form loads its data.
    ''' </summary>
    Private _isEditMode As Boolean = False
    ''' <summary>
    ''' These helper objects are created by field initializers. In VB those run before the
    ''' constructor body, so they already exist by the time InitializeComponent is called.
    ''' </summary>
    Private _dataBase As clsDataBase = New clsDataBase
    Private _comboBoxData As clsComboBoxData = New clsComboBoxData
    Private _gridData As clsDataGrid = New clsDataGrid

    ''' <summary>
    ''' No value is assigned here, so the table is Nothing until some code fills it. Any reader must
    ''' handle that state.
    ''' </summary>
    Private _quotationTable As DataTable
    ''' <summary>
    ''' This combo box is built in code and is not declared WithEvents, so Handles clauses cannot
    ''' bind to it. The Dispose override below releases only _components directly. This box is freed
    ''' through the base Form only if it has been added to a Controls collection.
    ''' </summary>
    Private _documentTypeComboBox As ComboBox = New ComboBox

    ''' <summary>
    ''' Any logic that touches the WithEvents control fields belongs after InitializeComponent,
    ''' because those fields are Nothing until they are assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base Form is disposed even if disposing the component
        ' container throws.
        Try
            ' The disposing argument is True only on an explicit Dispose call. Managed components
            ' are released only in that case, and the null check covers forms whose container was
            ' never created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' The base call must run on every path. It releases the window handle and the child
            ' controls owned by the Form.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
