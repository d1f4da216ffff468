Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class arBarcodeA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the ActiveReports Designer.
        InitializeReport()
        'Add any initialization after the InitializeReport() call.
    End Sub
    'Report overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    'NOTE: The following procedure is required by the DataDynamics ActiveReports Designer
    'It can be modified using the DataDynamics ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeReport()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arBarcodeA4))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.Shape1 = New DataDynamics.ActiveReports.Shape()
        Me.Barcode1 = New DataDynamics.ActiveReports.Barcode()
        Me.txtPriceCash = New DataDynamics.ActiveReports.TextBox()
        Me.txtProductName = New DataDynamics.ActiveReports.TextBox()
        Me.Picture1 = New DataDynamics.ActiveReports.Picture()
        Me.lblDemo = New DataDynamics.ActiveReports.Label()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        CType(Me.txtPriceCash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Height = 0.1875!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Detail1
        '
        Me.Detail1.ColumnCount = 2
        Me.Detail1.ColumnDirection = DataDynamics.ActiveReports.ColumnDirection.AcrossDown
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Shape1, Me.Barcode1, Me.txtPriceCash, Me.txtProductName, Me.Picture1, Me.lblDemo})
        Me.Detail1.Height = 3.4375!
        Me.Detail1.Name = "Detail1"
        '
        'Shape1
        '
        Me.Shape1.Height = 3.4375!
        Me.Shape1.Left = 0.0!
        Me.Shape1.LineStyle = DataDynamics.ActiveReports.LineStyle.Dash
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 5.0!
        Me.Shape1.Top = 0.0!
        Me.Shape1.Width = 3.8125!
        '
        'Barcode1
        '
        Me.Barcode1.CaptionPosition = DataDynamics.ActiveReports.BarCodeCaptionPosition.Below
        Me.Barcode1.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Barcode1.Height = 0.75!
        Me.Barcode1.Left = 0.0625!
        Me.Barcode1.Name = "Barcode1"
        Me.Barcode1.Style = DataDynamics.ActiveReports.BarCodeStyle.Code39
        Me.Barcode1.Text = "Barcode1"
        Me.Barcode1.Top = 2.1875!
        Me.Barcode1.Width = 3.625!
        '
        'txtPriceCash
        '
        Me.txtPriceCash.Height = 0.25!
        Me.txtPriceCash.Left = 0.0625!
        Me.txtPriceCash.MultiLine = False
        Me.txtPriceCash.Name = "txtPriceCash"
        Me.txtPriceCash.Style = "font-size: 10pt"
        Me.txtPriceCash.Text = "txtPriceCash"
        Me.txtPriceCash.Top = 1.625!
        Me.txtPriceCash.Width = 2.0!
        '
        'txtProductName
        '
        Me.txtProductName.Height = 0.25!
        Me.txtProductName.Left = 0.0625!
        Me.txtProductName.MultiLine = False
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Style = "font-size: 10pt"
        Me.txtProductName.Text = "txtProductName"
        Me.txtProductName.Top = 1.3125!
        Me.txtProductName.Width = 2.8125!
        '
        'Picture1
        '
        Me.Picture1.Height = 0.4375!
        Me.Picture1.HyperLink = Nothing
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 2.8125!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        Me.Picture1.Top = 0.4375!
        Me.Picture1.Width = 0.9375!
        '
        'lblDemo
        '
        Me.lblDemo.Height = 0.1875!
        Me.lblDemo.HyperLink = Nothing
        Me.lblDemo.Left = 2.8125!
        Me.lblDemo.Name = "lblDemo"
        Me.lblDemo.Style = "font-size: 10pt; font-weight: bold; ddo-char-set: 1"
        Me.lblDemo.Text = "DEMO"
        Me.lblDemo.Top = 0.125!
        Me.lblDemo.Width = 0.875!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.125!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'arBarcodeA4
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.03125!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: italic; font-variant: inherit; font-weight: inherit; font-size: " & _
                    "inherit; font-family: inherit; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 24pt; font-style: inherit; font-variant: inherit; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 18pt; font-style: inherit; font-variant: inherit; font-weight: bold; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-style: inherit; font-variant: inherit; font-weight: bold; ", "Heading3", "Normal"))
        CType(Me.txtPriceCash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Barcode1 As DataDynamics.ActiveReports.Barcode
    Private WithEvents txtProductName As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtPriceCash As DataDynamics.ActiveReports.TextBox
    Private WithEvents Picture1 As DataDynamics.ActiveReports.Picture
    Private WithEvents lblDemo As DataDynamics.ActiveReports.Label
End Class
