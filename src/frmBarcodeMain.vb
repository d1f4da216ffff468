' Holds the designer-side declarations of a barcode form: toolbar button items, a tab control with
' preview and data tabs, a report viewer, a data grid, search and layout controls, and helper
' objects for combo data, the database and the grid. Field initializers run before the constructor
' body, so the table lookups below happen on every construction. The constructor then builds the
' layout, and Dispose releases the component container before the base form.
Imports System.IO

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmBarcodeMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private Components As System.ComponentModel.IContainer

    Friend WithEvents ItemA5Horse As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemA7Horse As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemLoadData As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemLoadText As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemSaveText As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents TabItemPreview As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SearchProductButton As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ProductCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabItemData As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ReportViewer As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BeginA5ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents PreviewButton As System.Windows.Forms.Button
    Friend WithEvents ShowLogoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BeginA7ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ItemA4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BarcodeStyleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BarcodeBoxComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BarcodeShapeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ItemA7Elephant As DevComponents.DotNetBar.ButtonItem

    Private LongSetting As Long
    ''' <summary>
    ''' Any nonzero value read from the constant table turns this flag on; zero leaves it off.
    ''' </summary>
    Private IsFeatureEnabled As Boolean = Support.ConstantTable.ReadInt32(5780) <> 0
    Private ComboData As clsComboBoxData = New clsComboBoxData()
    Private Database As clsDataBase = New clsDataBase()
    Private GridData As clsDataGrid = New clsDataGrid()
    Private ResultTable As DataTable = New DataTable()
    Private FilePath As String
    Private SelectedStyle As String
    Private ReportStream As Stream
    ''' <summary>
    ''' Joins the normalized startup path and a string from the string table through the
    ''' Support.DayHolder delegate, so the value is fixed when the form is created.
    ''' </summary>
    Private SettingsPath As String = Global.Support.DayHolder.Invoke(Global.Support.StringDateHelpers.NormalizeText(Global.Support.StartupPathGetter.Invoke()), Global.Support.StringTable2.GetString(11213))
    Private ContextObject As Object
    ''' <summary>
    ''' CByte accepts only 0 to 255, so a table value outside that range throws an OverflowException
    ''' while the form is being created.
    ''' </summary>
    Private ConfigLevel As Byte = CByte(Support.ConstantTable.ReadInt32(5784))

    ''' <summary>
    ''' InitializeComponentLayout must run here, before any code touches the WithEvents controls, or
    ''' those fields are still Nothing.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponentLayout()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit dispose and only if the
            ' container was created.
            If disposing AndAlso Components IsNot Nothing Then
                Components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
