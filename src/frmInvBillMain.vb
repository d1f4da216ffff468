' Declares the designer-managed half of a Windows Forms window for bills: toolbar buttons for
' saving, editing, deleting, listing, reports, printing and export, plus a search box, a
' date-range search, a record-count label and a data grid. The constructor builds the controls
' first and only then sets the shared default invoice table name. Dispose releases the component
' container when called with disposing True and hands off to the base form in every case.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInvBillMain
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the container
        ' throws.
        Try
            If disposing Then
                ' The container may be Nothing, so it is checked before Dispose is called on it.
                If Not (_components Is Nothing) Then
                    _components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are WithEvents so handlers can attach with Handles clauses; each stays Nothing
    ''' until InitializeComponent assigns it.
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
    Friend WithEvents itemDeleteSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchDate As System.Windows.Forms.Button
    Friend WithEvents dtpDateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDateBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label

    ''' <summary>
    ''' This is a Long that starts at 0.
    ''' </summary>
    Dim _lastBillCount As Long
    ''' <summary>
    ''' This flag starts True, and nothing in this file changes it.
    ''' </summary>
    Dim _featureEnabled As Boolean = True

    ''' <summary>
    ''' Field initializers run before the constructor body, so these helpers already exist when
    ''' InitializeComponent runs.
    ''' </summary>
    Dim _comboBoxCache As New clsComboBoxData
    Dim _database As New clsDataBase
    Dim _gridData As New clsDataGrid
    ''' <summary>
    ''' The table starts as Nothing, so it must be checked before use.
    ''' </summary>
    Dim _invoiceTable As DataTable

    ''' <summary>
    ''' InitializeComponent must run before the rest of the constructor body, because the controls
    ''' do not exist until it does.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' The bill lines' table that the date search reads (its view and key column name it).
        Support.RecordStore.Defaults.InvoiceTable = "gdn_invoice_dtl"

    End Sub
End Class
