' Declares the controls and data fields of a Windows Forms window that lists cash records: a
' DevComponents toolbar of action and report buttons, a DevExpress grid, a text search box and a
' date range filter. Dispose releases the designer's component container before the base form
' cleans up. The constructor calls InitializeComponent to create and place these controls, and the
' field initializers have already run by then.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCashMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form still disposes even if disposing the
        ' component container throws.
        Try
            ' The container is released only on an explicit Dispose call, not on the finalizer
            ' path, and only if the designer created one.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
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
    Friend WithEvents itemExportXLS1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportSaleDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportPaidStatus As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblRecordCount As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The grid shows its rows through GridView1, which is its view.
    ''' </summary>
    Friend WithEvents dgvData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' dtpDateBegin and dtpDateEnd give the date range, and btnSearchDate is the button beside
    ''' them.
    ''' </summary>
    Friend WithEvents dtpDateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDateBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSearchDate As System.Windows.Forms.Button
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnItemReportSaleTax As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemReportSale As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExport As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportXLS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportHTML As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDeleteSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkSearchProduct As System.Windows.Forms.CheckBox

    Dim _lastRecordCount As Long
    ''' <summary>
    ''' This flag is True when the integer read from the resource is nonzero, and it is read once
    ''' for each form instance.
    ''' </summary>
    Dim _featureEnabled As Boolean = Support.ResourceReader.ReadInt32(16724) <> 0
    Dim _comboData As New clsComboBoxData
    Dim _dataBase As New clsDataBase
    Dim _gridData As New clsDataGrid
    ''' <summary>
    ''' _cashTable starts as Nothing until code assigns it a table.
    ''' </summary>
    Dim _cashTable As DataTable

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
