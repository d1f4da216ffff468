' Declares the controls of a received-records form: a toolbar of action, report and export
' buttons, a searchable grid with a record count, and a date-range search group. It also holds
' private per-form state: a pending amount, a feature flag, helper objects for combo boxes,
' database access and grid handling, and a data table. The constructor builds the controls, and
' Dispose releases the component container before the base form cleans up.
Imports BelriRia.clsString
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to any of these WithEvents fields detaches Handles-clause handlers
    ''' from the previous object and attaches them to the new one.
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
    Friend WithEvents itemCopy As DevComponents.DotNetBar.ButtonItem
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

    ''' <summary>
    ''' Starts at zero until some code assigns it.
    ''' </summary>
    Private _pendingAmount As Long
    ''' <summary>
    ''' Evaluated once per instance as a field initializer, which runs before the constructor body
    ''' calls InitializeComponent; any nonzero value read makes it True.
    ''' </summary>
    Private _featureEnabled As Boolean = Support.ConstantTable.ReadInt32(125352) <> 0
    ''' <summary>
    ''' Each form instance creates its own helper objects, so their state is not shared between open
    ''' forms.
    ''' </summary>
    Private _comboBoxData As New clsComboBoxData
    Private _database As New clsDataBase
    Private _dataGrid As New clsDataGrid
    ''' <summary>
    ''' Stays Nothing until a table is assigned.
    ''' </summary>
    Private _receivedTable As DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base Dispose still runs even if disposing the container throws.
        Try
            ' Managed components are released only on the explicit disposing path; on the
            ' finalizer path, where disposing is False, or when no container exists, this step is
            ' skipped.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
