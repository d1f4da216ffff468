' Declares a DevExpress XtraForm's toolbar buttons, a text search box, a date-range filter, a data
' grid and helper objects. Declaring the controls WithEvents lets Handles clauses bind to their
' events. The private fields are set up once per form instance, before the constructor body runs.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Collections.Generic
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Helpers

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuotationToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' DotNetBar toolbar items; each is a WithEvents field so a Handles clause can react to its
    ''' Click.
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
    Friend WithEvents btnItemGroupDateQuotation As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportXLS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportSaleDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportPaidStatus As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents btnRefresh As System.Windows.Forms.Button
    Public WithEvents lblRecordCount As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text search input, shown next to a refresh button and a record-count label.
    ''' </summary>
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents dgvData As DevExpress.XtraGrid.GridControl
    Public WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents itemTransfer As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Date-range filter: dtpDateBegin and dtpDateEnd supply the bounds and btnSearchDate triggers
    ''' the search.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents btnSearchDate As System.Windows.Forms.Button
    Friend WithEvents dtpDateEnd As System.Windows.Forms.DateTimePicker
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDateBegin As System.Windows.Forms.DateTimePicker
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents LabelX1 As DevComponents.DotNetBar.LabelX

    Private _invoiceTotal As Long
    ''' <summary>
    ''' Evaluated once per instance, when the form is created; True for any nonzero stored value, so
    ''' changing the stored value only affects forms opened afterwards.
    ''' </summary>
    Private _isFeatureEnabled As Boolean = (Support.ConstantTable.GetValue(109532) <> 0)

    ''' <summary>
    ''' Helper objects are created per form instance and are not shared between open forms.
    ''' </summary>
    Private _comboBoxData As New clsComboBoxData

    Private _database As New clsDataBase
    Private _dataGrid As New clsDataGrid
    ''' <summary>
    ''' Stays Nothing until code assigns a table, so readers must check for Nothing first.
    ''' </summary>
    Private _dataTable As DataTable

    ''' <summary>
    ''' The designer call runs first so that any setup added after it can use the controls it
    ''' builds.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only releases the component container on an explicit Dispose, and skips it when no
            ' container was ever assigned.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still released even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
