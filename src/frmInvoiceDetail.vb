' Declares the invoice detail form as a designer-generated partial class: it holds the controls
' for entering, printing and covering an invoice, a few private fields for the invoice being
' edited, and a constructor. Each control field is Friend and WithEvents, so Handles clauses
' anywhere in the class can bind to it, and other code in the same assembly can reach it. The
' private fields get their values from field initializers, which VB runs after the base Form
' constructor and before the body of New. The body of New then calls InitializeComponent, so those
' helper objects already exist by the time the designer-built controls are set up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents _invoiceTabs As DevComponents.DotNetBar.SuperTabControl
    ''' <summary>
    ''' The tab control hosts three panels, each paired with a tab item: the data-entry panel with
    ''' the data tab, the second panel with the print tab, and the third panel with the cover tab.
    ''' </summary>
    Friend WithEvents _invoicePanelOne As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents _dataTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents _invoicePanelTwo As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents _printTabItem As DevComponents.DotNetBar.SuperTabItem
    ''' <summary>
    ''' These buttons are declared WithEvents, so a handler marked Handles _saveButton.Click and the
    ''' like is attached automatically whenever the field is assigned; assigning another button to
    ''' the field moves the handlers with it.
    ''' </summary>
    Friend WithEvents _closeButton As System.Windows.Forms.Button
    Friend WithEvents _previewButton As System.Windows.Forms.Button
    Friend WithEvents _saveButton As System.Windows.Forms.Button
    Friend WithEvents _panelOne As System.Windows.Forms.Panel
    Friend WithEvents _groupBoxThree As System.Windows.Forms.GroupBox
    Friend WithEvents _labelSeven As System.Windows.Forms.Label
    ''' <summary>
    ''' The VAT rate and the discount percent are plain TextBoxes, so any code that reads them gets
    ''' strings and must parse them before doing arithmetic.
    ''' </summary>
    Friend WithEvents _vatRateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelTwentyFour As System.Windows.Forms.Label
    Friend WithEvents _discountPercentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelTwentyThree As System.Windows.Forms.Label
    Friend WithEvents _labelTwentyTwo As System.Windows.Forms.Label
    Friend WithEvents _labelTwentyOne As System.Windows.Forms.Label
    Friend WithEvents _labelTwenty As System.Windows.Forms.Label
    ''' <summary>
    ''' The net total, VAT, special discount, discount and grand total are all TextBoxes, so the
    ''' form holds these amounts as text rather than typed numbers.
    ''' </summary>
    Friend WithEvents _netTotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _vatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _specialDiscountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _discountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelNineteen As System.Windows.Forms.Label
    Friend WithEvents _grandTotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelEight As System.Windows.Forms.Label
    ''' <summary>
    ''' The paid date uses the Windows Forms DateTimePicker, while the invoice and due dates further
    ''' down use DevExpress DateEdit, so code that reads dates has to use a different value property
    ''' for each kind.
    ''' </summary>
    Friend WithEvents _datePaidPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents _paidStatusCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _printRemarkCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _remarkTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelFour As System.Windows.Forms.Label
    Friend WithEvents _groupBoxTwo As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The percent and baht discount options are radio buttons placed next to the discount percent
    ''' box in the same group.
    ''' </summary>
    Friend WithEvents _discountPercentRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _discountBahtRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _showIdCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _labelTwentySix As System.Windows.Forms.Label
    ''' <summary>
    ''' The line-item grid is a DataGridViewX from the DotNetBar library, not the standard
    ''' DataGridView, though it is used the same way as a grid control.
    ''' </summary>
    Friend WithEvents _dataGridView As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents _searchProductButton As System.Windows.Forms.Button
    Friend WithEvents _labelTwelve As System.Windows.Forms.Label
    Friend WithEvents _searchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _panelTwo As System.Windows.Forms.Panel
    ''' <summary>
    ''' The first report viewer is the one on the print panel; the second viewer, declared further
    ''' down, sits on the cover panel.
    ''' </summary>
    Friend WithEvents _viewerOne As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents _groupBoxOne As System.Windows.Forms.GroupBox
    Friend WithEvents _labelTwentyFive As System.Windows.Forms.Label
    Friend WithEvents _labelEighteen As System.Windows.Forms.Label
    Friend WithEvents _customerNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelFourteen As System.Windows.Forms.Label
    Friend WithEvents _customerTaxIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelNine As System.Windows.Forms.Label
    Friend WithEvents _customerIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _facsimileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelSix As System.Windows.Forms.Label
    Friend WithEvents _labelFive As System.Windows.Forms.Label
    Friend WithEvents _telephoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _searchCustomerButton As System.Windows.Forms.Button
    Friend WithEvents _addressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelTwo As System.Windows.Forms.Label
    Friend WithEvents _autoIdCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _invoiceIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelOne As System.Windows.Forms.Label
    Friend WithEvents _groupBoxFour As System.Windows.Forms.GroupBox
    Friend WithEvents _bankRefTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelTwentyEight As System.Windows.Forms.Label
    Friend WithEvents _labelTwentySeven As System.Windows.Forms.Label
    Friend WithEvents _employeeNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _employeeButton As System.Windows.Forms.Button
    Friend WithEvents _labelThirteen As System.Windows.Forms.Label
    Friend WithEvents _paperSizeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _printFormatComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _taxTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _paymentTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _labelSeventeen As System.Windows.Forms.Label
    Friend WithEvents _labelSixteen As System.Windows.Forms.Label
    Friend WithEvents _labelFifteen As System.Windows.Forms.Label
    Friend WithEvents _labelEleven As System.Windows.Forms.Label
    Friend WithEvents _labelTen As System.Windows.Forms.Label
    ''' <summary>
    ''' These two DevExpress editors hold the invoice and due dates, and each has a matching check
    ''' box declared further down.
    ''' </summary>
    Friend WithEvents _dateDuePicker As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _dateInvoicePicker As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _labelThree As System.Windows.Forms.Label
    Friend WithEvents _bankBranchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelTwentyNine As System.Windows.Forms.Label
    Friend WithEvents _bankButton As System.Windows.Forms.Button
    Friend WithEvents _bankComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _labelThirty As System.Windows.Forms.Label
    Friend WithEvents _showLogoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _headerInvoiceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _referenceDocTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelThirtyOne As System.Windows.Forms.Label
    Friend WithEvents _productCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _dateDueCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _printBarcodeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _dateInvoiceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _headerInvoiceCopyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelThirtyThree As System.Windows.Forms.Label
    Friend WithEvents _labelThirtyTwo As System.Windows.Forms.Label
    Friend WithEvents _labelThirtyFour As System.Windows.Forms.Label
    Friend WithEvents _headerBillOneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _headerBillOneCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _englishCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _conditionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _conditionLabel As System.Windows.Forms.Label
    Friend WithEvents _vatIncludeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _invoicePanelThree As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents _panelThree As System.Windows.Forms.Panel
    Friend WithEvents _viewerTwo As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents _coverTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents _printCoverPageButton As System.Windows.Forms.Button
    Friend WithEvents _postCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _quantityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _groupBoxFive As System.Windows.Forms.GroupBox
    Friend WithEvents _customerPhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelThirtyFive As System.Windows.Forms.Label
    Friend WithEvents _customerPostCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelThirtySix As System.Windows.Forms.Label
    Friend WithEvents _customerAmphurTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _customerAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelThirtySeven As System.Windows.Forms.Label
    Friend WithEvents _labelThirtyEight As System.Windows.Forms.Label
    Friend WithEvents _labelThirtyNine As System.Windows.Forms.Label
    Friend WithEvents _customerFullNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _labelForty As System.Windows.Forms.Label
    Friend WithEvents _customerProvinceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _customerEnglishCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _bangkokCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _printFragileCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _paperFormButton As System.Windows.Forms.Button
    Friend WithEvents _printNetTotalCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _payMethodComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _labelFortyOne As System.Windows.Forms.Label
    Friend WithEvents _labelFortyTwo As System.Windows.Forms.Label
    ''' <summary>
    ''' From this field on, some controls use a chk, lbl or btn prefix or a number instead of the
    ''' underscore-word style used above; they are still ordinary designer fields.
    ''' </summary>
    Friend WithEvents _chkPrintMoney As System.Windows.Forms.CheckBox
    Friend WithEvents _signMoneyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _calDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _chkShowDetail As System.Windows.Forms.CheckBox
    Friend WithEvents _chkPrintDescription As System.Windows.Forms.CheckBox
    Friend WithEvents _chkManual As System.Windows.Forms.CheckBox
    Friend WithEvents _lblManual As System.Windows.Forms.Label
    Friend WithEvents _label43 As System.Windows.Forms.Label
    Friend WithEvents _btnMoveUp As System.Windows.Forms.Button
    Friend WithEvents _btnMoveDown As System.Windows.Forms.Button

    'Local variable for store invoice id that showing in form.
    Private _invoiceId As Long
    ''' <summary>
    ''' This field is a Long with no initializer, so it starts at 0 until some code assigns it.
    ''' </summary>
    Private _lastSaveTicks As Long
    ''' <summary>
    ''' The explicit False is the same as the default for a Boolean, so a new form starts out not in
    ''' adding mode.
    ''' </summary>
    Private _isAdding As Boolean = False

    'Table to keep transaction record.
    Private _detailTable As System.Data.DataTable

    'Connection to database.
    Private _dataBase As New clsDataBase
    ''' <summary>
    ''' The combo box helper and the grid helper are also created per instance by field
    ''' initializers, so they exist before InitializeComponent runs.
    ''' </summary>
    Private _comboBoxData As New clsComboBoxData
    Private _dataGrid As New clsDataGrid

    ''' <summary>
    ''' This button is not declared WithEvents, so Handles clauses cannot target it; a handler for
    ''' it has to be attached with AddHandler.
    ''' </summary>
    Private _reportButton As New System.Windows.Forms.ToolStripButton("")
    ''' <summary>
    ''' These two combo boxes are created in code and not declared WithEvents, so they are not on
    ''' the form unless they are added to a Controls collection, and their events need AddHandler.
    ''' </summary>
    Private _cmbCustomer As New System.Windows.Forms.ComboBox
    Private _modeComboBox As New System.Windows.Forms.ComboBox

    ''' <summary>
    ''' InitializeComponent is called first, following the designer pattern, so the controls exist
    ''' before any code in the body touches them; the field initializers have already run by this
    ''' point.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
