' Declares a form built on the DevExpress XtraForm base, with text boxes, a check box, a data grid
' and a toolbar of button items for entering and listing records. The constructor builds the
' controls. Dispose releases the component container before handing off to the base form. Three
' helper objects and two state fields are created with each form instance.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUser
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent creates the controls, so it runs first and any WithEvents field is
    ''' Nothing until it returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form still releases its own resources even if
        ' disposing the component container throws.
        Try
            ' Managed components are released only on an explicit dispose (disposing = True), not
            ' on the finalizer path, where they may already be gone.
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
    ''' WithEvents lets other members of this class attach handlers to these controls with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtCompleteName As System.Windows.Forms.TextBox
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblRecordCount As System.Windows.Forms.Label
    Friend WithEvents chkAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dgvData As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents MetroToolbar1 As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents itemSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemAbort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemListAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDisplay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemGroup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemGroupProductType As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportXLS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItemExportDBD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReportAccount As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBoOrJo5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' An Integer field starts at 0, so the record index points at the first position until code
    ''' changes it.
    ''' </summary>
    Dim _currentRecordIndex As Integer
    Dim _isEditing As Boolean = False
    ''' <summary>
    ''' These helpers are created by field initializers, which run before the constructor body, so
    ''' each form instance gets its own helpers before InitializeComponent is called.
    ''' </summary>
    Private _dataBase As New clsDataBase
    Private _comboBoxData As New clsComboBoxData
    Private _dataGrid As New clsDataGrid
#Region " FONCTION INITIALISATION FORMULAIRE "

#End Region

#Region " FONCTION MANIPULATION DONNEES "


#End Region

End Class
