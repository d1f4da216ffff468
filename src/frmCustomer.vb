' A designer-generated customer entry form built on a DevExpress XtraForm. It declares the editing
' controls for a customer's identity, address, contact and discount fields, a DotNetBar toolbar of
' commands, and a DevExpress grid for the record list. Private state holds the current customer
' number, an auto-numbering flag, one instance each of the data-access, combo-box and grid helper
' classes, and the customer DataTable. The constructor runs InitializeComponent. Dispose releases
' the designer's component container before the base form.
Imports System.Data.OleDb
Imports BelriRia.LibraryApp.clsDataGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so that handler methods with Handles clauses attach to
    ''' it automatically, and Friend lets other code in the same assembly reach it.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents txtContactPerson As System.Windows.Forms.TextBox
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoID As System.Windows.Forms.CheckBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblRecordCount As System.Windows.Forms.Label
    ''' <summary>
    ''' The toolbar commands are DotNetBar ButtonItems hosted by this MetroToolbar rather than
    ''' standalone Windows Forms buttons, so their events come from the DotNetBar item model.
    ''' </summary>
    Friend WithEvents MetroToolbar1 As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents itemAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDisplay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemShowAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemGroupSale As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportXLS1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportAccount As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBoOrJo5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemAbort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerTaxID As System.Windows.Forms.TextBox
    Friend WithEvents txtPostCode As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbProvince As System.Windows.Forms.ComboBox
    Friend WithEvents txtAmphur As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtFacsimile As System.Windows.Forms.TextBox
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' The DevExpress grid shows its rows through GridView1, so column, selection and focus
    ''' settings belong to the view rather than the control.
    ''' </summary>
    Friend WithEvents dgvData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnProvince As System.Windows.Forms.Button
    Friend WithEvents txtCustomerBranch As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents itemExport As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportXLS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportHTML As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFacebook As System.Windows.Forms.TextBox
    Friend WithEvents txtLineID As System.Windows.Forms.TextBox
    Friend WithEvents chkLangEng As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCusDiscount As System.Windows.Forms.TextBox

#Region " Member variable "
    ''' <summary>
    ''' As a Long field it holds 0 until code assigns a customer number.
    ''' </summary>
    Private _customerId As Long
    ''' <summary>
    ''' Auto-numbering starts enabled for every new form instance.
    ''' </summary>
    Private _autoIdEnabled As Boolean = True
    ''' <summary>
    ''' These helpers are created by field initializers, which VB runs after the base constructor
    ''' and before InitializeComponent, so each form instance owns its own helpers.
    ''' </summary>
    Private _dataBase As New LibraryApp.clsDataBase
    Private _comboBoxData As New LibraryApp.clsComboBoxData
    Private _gridHelper As New LibraryApp.clsDataGrid
    ''' <summary>
    ''' The table stays Nothing until it is assigned, so any reader of it must allow for Nothing.
    ''' </summary>
    Private _customerTable As DataTable
#End Region

#Region " Constructor "
    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control above is Nothing until
    ''' it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region " Overrides : Dispose pattern "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if disposing the container throws.
        Try
            ' When disposing is False, the call comes from the finalizer and managed objects must
            ' not be touched; the Nothing check covers a form whose container was never created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' The base Dispose handles the form's own controls and window handle, so it runs last
            ' and runs in both cases.
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

End Class
