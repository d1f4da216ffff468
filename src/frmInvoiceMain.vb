' Declares the controls and per-form state of an invoice list window: a toolbar of button items
' for saving, editing, copying, printing, exporting and running reports, a search box with a
' product-search checkbox, a date-range filter with its own search button, a grid control with one
' grid view, and a record count label. The controls are WithEvents fields, so event handlers can
' attach to them with Handles clauses. The combo box, database and grid helper objects are created
' as fields initialize, before the constructor body runs InitializeComponent, and they live as
' long as the form.
Imports DevComponents.DotNetBar.Metro
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports BelriRia.Support
Imports Support

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInvoiceMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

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
    Friend WithEvents itemCopy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportSaleDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportPaidStatus As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRefresh As DevComponents.DotNetBar.ButtonItem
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
    Friend WithEvents btnItemReportEmployee As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDeleteSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkSearchProduct As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchDate As System.Windows.Forms.Button
    Friend WithEvents dtpDateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDateBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents itemSaleCustomer As DevComponents.DotNetBar.ButtonItem

    '------------------------------------------------------------------------------
    '----------------------------------DECLARATION---------------------------------
    '------------------------------------------------------------------------------
    Private _cachedTicks As Long
    ''' <summary>
    ''' This runs once per instance during field initialization. Any nonzero 32-bit value read for
    ''' this key makes the flag True, and zero makes it False.
    ''' </summary>
    Private _featureEnabled As Boolean = ConstantTable.ReadInt32(78848) <> 0

    ''' <summary>
    ''' These helpers are created eagerly with the form, so each form instance owns its own combo
    ''' box, database and grid helpers.
    ''' </summary>
    Dim _comboBoxData As New clsComboBoxData
    Dim _dataBase As New clsDataBase
    Dim _dataGrid As clsDataGrid = New clsDataGrid
    ''' <summary>
    ''' Nothing is assigned here, so this stays Nothing until code sets it; reading it before then
    ''' needs a null check.
    ''' </summary>
    Dim _invoiceTable As DataTable

    '============================================================================================
    '============================================================================================
    Public Sub New()
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's disposal still runs if disposing the
        ' component container throws.
        Try
            ' The container is released only on an explicit Dispose call, not during finalization,
            ' and only when it was actually created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Passing the same flag lets the base form release its own resources under the same
            ' rule.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
