' Declares the controls and state of an invoice-listing form: a Metro toolbar with save, edit,
' delete, print, report and export buttons, a searchable grid, and a date-range filter, plus
' per-form helper objects for combo data, database access and grid handling. The constructor
' builds the control layout through InitializeComponent, and Dispose releases the designer
' component container before handing off to the base XtraForm.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInvoiceData
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that handlers in this class can attach to these controls with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents MetroToolbar1 As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents itemSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemAbort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemListAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDisplay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemShowAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemGroupDateInvoice As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportSaleDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportPaidStatus As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblRecordCount As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents dgvData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnItemReportSaleTax As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemReportSale As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExport As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportXLS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportHTML As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchDate As System.Windows.Forms.Button
    Friend WithEvents dtpDateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDateBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label

    Private _pendingTicks As Long
    ''' <summary>
    ''' Evaluated once per form instance, before the constructor body runs; any nonzero value from
    ''' the lookup turns the flag on, and zero leaves it off.
    ''' </summary>
    Private _featureEnabled As Boolean = Support.ConstantTable.ReadInt32(57616) <> 0
    ''' <summary>
    ''' Each form gets its own helper instances, created together with the form rather than shared.
    ''' </summary>
    Private _comboBoxData As clsComboBoxData = New clsComboBoxData
    Private _dataBase As clsDataBase = New clsDataBase
    Private _gridData As clsDataGrid = New clsDataGrid
    ''' <summary>
    ''' Starts as Nothing, so any code that reads it must allow for there being no table until one
    ''' is assigned.
    ''' </summary>
    Private _invoiceTable As DataTable

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base class Dispose still runs if disposing the
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose, when disposing is True;
            ' the Nothing check covers a form whose container was never created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
