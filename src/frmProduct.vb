' Declares a DevExpress product form's control fields and its per-instance working state, then
' sets up the form and tears it down. The constructor runs InitializeComponent after the field
' initializers have already created the helper objects, the empty DataTable and the images folder
' path. Dispose releases the component container before handing off to the base form. The shared
' label field is the one piece of state common to every open instance.
#Region "Imports"

Imports BelriRia.ConnectionModule
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Data

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declaring controls WithEvents lets methods attach handlers with Handles clauses; assigning a
    ''' different control to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblRecordCount As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents txtProductID As System.Windows.Forms.TextBox
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents txtProductName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkAutoID As System.Windows.Forms.CheckBox
    Friend WithEvents txtStocked As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MetroToolbar1 As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents itemSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemAbort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemDisplay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemProduct As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemProductGroupType As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportXLS1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExport As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportXLS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportHTML As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnUnit As System.Windows.Forms.Button
    Friend WithEvents dgvData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtPriceCash As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnProductType As System.Windows.Forms.Button
    Friend WithEvents cmbProductType As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPriceUnit As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents itemProductSale As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnDeleteImg As System.Windows.Forms.Button
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents picData As System.Windows.Forms.PictureBox
    Friend WithEvents chkShowPicture As System.Windows.Forms.CheckBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopy As System.Windows.Forms.Button

#Region "Variables"

    Private _productId As Long
    Private _isEditing As Boolean
    ''' <summary>
    ''' Each form instance gets its own combo box, database and grid helpers, created by these
    ''' initializers when the form is constructed and not shared between open forms.
    ''' </summary>
    Dim _comboBoxData As New clsComboBoxData
    Dim _database As New clsDataBase
    Dim _dataGrid As New clsDataGrid
    Dim _productTable As New DataTable
    Dim _currentPicturePath As String
    Dim _pendingFilePath As String
    Dim _imageStream As IO.Stream
    ''' <summary>
    ''' The trailing backslash lets a file name be appended directly; for example, if the normalized
    ''' startup path is C:\App, the result is C:\App\Images\. It is evaluated once per instance,
    ''' before InitializeComponent runs.
    ''' </summary>
    Dim _imagePath As String = Global.Support.StringDateHelpers.NormalizeText(Application.StartupPath) & "\Images\"
    ''' <summary>
    ''' Shared, so one value serves every frmProduct instance; a change made through one open form
    ''' is visible to all others.
    ''' </summary>
    Private Shared _currentLabel As String
#End Region

    ''' <summary>
    ''' Field initializers run before this body, so the helper objects exist when
    ''' InitializeComponent executes; the WithEvents control fields stay Nothing until something
    ''' assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose call; when disposing is
            ' False, the container is left alone.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form still releases its own resources even if disposing
            ' the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
