' Main application window built on a DevExpress XtraForm, declaring the DotNetBar ribbon and its
' tabs, panels, bars and button items, a status bar of label items, a style manager and a
' background worker, alongside private state for configuration, activation, backup, paths, the
' current user and the database. The constructor creates the configuration and database objects
' and clears the product code before InitializeComponent builds the controls. Dispose releases the
' component container only on an explicit dispose, then always defers to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents with Friend access, so handlers elsewhere in the
    ''' partial class can attach through Handles clauses, and other code in the same assembly can
    ''' reach the items directly.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar5 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents itemUser As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemUserData As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemUserLog As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemLogUser As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents itemCustomer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemProduct As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemSupplier As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemEmployee As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemBarcode As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemCompany As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar6 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents itemInvoice As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemQuotation As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemINV As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemCash As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemMetroUI As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemReceivedMain As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel5 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents itemBarcodeA5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem23 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents itemAbout As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemRegister As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar7 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents itemReport1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemReport2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemExportXLS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ApplicationButton1 As DevComponents.DotNetBar.ApplicationButton
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GalleryContainer1 As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents labelItem8 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonTabItem1 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem5 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem2 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem3 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem4 As DevComponents.DotNetBar.RibbonTabItem
    ''' <summary>
    ''' A ButtonItem followed by seven named items, kept beside StyleManager1, which in DotNetBar
    ''' holds the visual style applied across the application's DotNetBar controls.
    ''' </summary>
    Friend WithEvents itemStyle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemOffice2016 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemOffice2010Blue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemOffice2007Blue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemMetro As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemMobile2014 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemVS2012Light As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemOffice2010Black As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A SwitchButtonItem is a two-state toggle, so its handler reads an on or off value rather
    ''' than responding to a plain click.
    ''' </summary>
    Friend WithEvents swToolBar As DevComponents.DotNetBar.SwitchButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' This bar carries the label items below, so their text can be set at run time without
    ''' touching the ribbon.
    ''' </summary>
    Friend WithEvents statusBar As DevComponents.DotNetBar.Bar
    Friend WithEvents lblDeveloper As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lblHtml As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lblEmail As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lblLineID As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lblDB As DevComponents.DotNetBar.LabelItem
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents RibbonBar3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents itemCompanySetup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemSetupPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemLocateDB As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemBackup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents itemCompact As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread, so that handler must not
    ''' touch controls directly; ProgressChanged and RunWorkerCompleted are raised back on the
    ''' thread that started it.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Fields not set in the constructor start at language defaults: Nothing for strings, False for
    ''' Booleans, 0 for the Byte and 0.0 for the Double, until other code assigns them.
    ''' </summary>
    Private _companyName As String
    Private _isInitialized As Boolean
    ''' <summary>
    ''' Being a Byte, this value is limited to 0 through 255, and assigning anything outside that
    ''' range raises an overflow exception.
    ''' </summary>
    Private _themeIndex As Byte
    Private _configFilePath As String
    Private _zoomLevel As Double
    Private _iniConfig As IniFile
    Private _activationCode As String
    Private _isBackupRunning As Boolean
    Private _isActivated As Boolean
    Private _dataFolder As String
    Private _logFilePath As String
    Private _currentUserName As String
    Private _productCode As String
    Private _database As clsDataBase
    ''' <summary>
    ''' Which kind of bill window the menu opened last: 0 for the invoice bill and cash windows, 1
    ''' for the received payments and barcode windows.
    ''' </summary>
    Private InvBtnVB As Byte

    ''' <summary>
    ''' The configuration, product code and database objects are set before InitializeComponent, so
    ''' code run while the designer properties are applied can use them without meeting Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _iniConfig = New IniFile()
        ' Starting from an empty string instead of Nothing means String instance methods called on
        ' this field do not throw a NullReferenceException before a real code is assigned.
        _productCode = ""
        _database = New clsDataBase()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so Dispose is never called on a missing container; when
        ' disposing is False the call comes from finalization, and managed components are left
        ' alone.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its own resources, including the
        ' window handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
