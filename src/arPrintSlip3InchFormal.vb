Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

''' <summary>
''' Cash-sale receipt for a narrow roll. The record count, item rows and header and footer values
''' are read from frmCashDetail, RecordStore.Product and AppFlags while the report runs.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class arPrintSlip3InchFormal
    Inherits DataDynamics.ActiveReports.ActiveReport
	''' <summary>
	''' InitializeComponent builds all five sections and their controls. DataInitialize later clears
	''' the controls' placeholder text and replaces the page settings.
	''' </summary>
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
		End If
		MyBase.Dispose(disposing)
	End Sub

	''' <summary>
	''' The report's sections and controls are declared WithEvents, so the Format handlers below can
	''' attach to Detail1, GroupFooter1 and PageHeader1 through Handles clauses.
	''' </summary>
	Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
	Private WithEvents lblHeaderBill1 As DataDynamics.ActiveReports.Label
	Private WithEvents lblHeaderBill2 As DataDynamics.ActiveReports.Label
	Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
	Private WithEvents Label3 As DataDynamics.ActiveReports.Label
	Private WithEvents Label4 As DataDynamics.ActiveReports.Label
	Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
	Private WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtSumPrice As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtCash As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtChange As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label7 As DataDynamics.ActiveReports.Label
	Private WithEvents Label8 As DataDynamics.ActiveReports.Label
	Private WithEvents Label9 As DataDynamics.ActiveReports.Label
	Private WithEvents Label10 As DataDynamics.ActiveReports.Label
	Private WithEvents Label11 As DataDynamics.ActiveReports.Label
	Private WithEvents Line1 As DataDynamics.ActiveReports.Line
	Private WithEvents txtQty As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
	Private WithEvents lblFooterBill1 As DataDynamics.ActiveReports.Label
	Private WithEvents lblFooterBill2 As DataDynamics.ActiveReports.Label
	Private WithEvents lblDateTime As DataDynamics.ActiveReports.Label
	Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
    Private WithEvents lblHeaderBill3 As DataDynamics.ActiveReports.Label
    Private WithEvents lblHeaderBill4 As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' These counters start at zero for each new instance and nothing here resets them.
    ''' </summary>
    Private fetchCount As Integer
    ''' <summary>
    ''' Receives each printed line total from Detail1_Format, e.g. two rows of 10 and 4 leave it at
    ''' 14.
    ''' </summary>
    Private totalAmount As Double
    ''' <summary>
    ''' This is a zero-based grid row index, while fetchCount is one-based. During the Format for
    ''' the k-th fetched record, fetchCount is k and rowIndex is k-1.
    ''' </summary>
    Private rowIndex As Integer

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arPrintSlip3InchFormal))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.lblHeaderBill1 = New DataDynamics.ActiveReports.Label
        Me.lblHeaderBill2 = New DataDynamics.ActiveReports.Label
        Me.lblDateTime = New DataDynamics.ActiveReports.Label
        Me.lblInvoiceID = New DataDynamics.ActiveReports.Label
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtSumPrice = New DataDynamics.ActiveReports.TextBox
        Me.txtQty = New DataDynamics.ActiveReports.TextBox
        Me.txtPrice = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.txtNetTotal = New DataDynamics.ActiveReports.TextBox
        Me.txtCash = New DataDynamics.ActiveReports.TextBox
        Me.txtChange = New DataDynamics.ActiveReports.TextBox
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.lblFooterBill1 = New DataDynamics.ActiveReports.Label
        Me.lblFooterBill2 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.lblHeaderBill3 = New DataDynamics.ActiveReports.Label
        Me.lblHeaderBill4 = New DataDynamics.ActiveReports.Label
        CType(Me.lblHeaderBill1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeaderBill2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInvoiceID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooterBill1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooterBill2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeaderBill3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeaderBill4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblHeaderBill1, Me.lblHeaderBill2, Me.lblDateTime, Me.lblInvoiceID, Me.lblHeaderBill3, Me.lblHeaderBill4})
        Me.PageHeader1.Height = 0.7656!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'lblHeaderBill1
        '
        Me.lblHeaderBill1.Height = 0.2!
        Me.lblHeaderBill1.HyperLink = Nothing
        Me.lblHeaderBill1.Left = 1.1!
        Me.lblHeaderBill1.Name = "lblHeaderBill1"
        Me.lblHeaderBill1.Style = "font-size: 6.75pt; text-align: center; font-weight: bold; font-family: Century G" & _
            "othic"
        Me.lblHeaderBill1.Text = "lblHeaderBill1"
        Me.lblHeaderBill1.Top = 0.0640001!
        Me.lblHeaderBill1.Width = 2.4!
        '
        'lblHeaderBill2
        '
        Me.lblHeaderBill2.Height = 0.2!
        Me.lblHeaderBill2.HyperLink = Nothing
        Me.lblHeaderBill2.Left = 1.1!
        Me.lblHeaderBill2.Name = "lblHeaderBill2"
        Me.lblHeaderBill2.Style = "font-size: 6.75pt; text-align: center; font-weight: bold; font-family: Century G" & _
            "othic"
        Me.lblHeaderBill2.Text = "lblHeaderBill2"
        Me.lblHeaderBill2.Top = 0.2640001!
        Me.lblHeaderBill2.Width = 2.4!
        '
        'lblDateTime
        '
        Me.lblDateTime.Height = 0.2!
        Me.lblDateTime.HyperLink = Nothing
        Me.lblDateTime.Left = 0.3!
        Me.lblDateTime.MultiLine = False
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.Style = "font-size: 6.75pt; text-align: left; font-family: Century Gothic"
        Me.lblDateTime.Text = "lblDateTime"
        Me.lblDateTime.Top = 0!
        Me.lblDateTime.Width = 1.5!
        '
        'lblInvoiceID
        '
        Me.lblInvoiceID.Height = 0.2!
        Me.lblInvoiceID.HyperLink = Nothing
        Me.lblInvoiceID.Left = 1.8!
        Me.lblInvoiceID.Name = "lblInvoiceID"
        Me.lblInvoiceID.Style = "font-size: 6.75pt; text-align: left; font-family: Century Gothic"
        Me.lblInvoiceID.Text = "lblInvoiceID"
        Me.lblInvoiceID.Top = 0!
        Me.lblInvoiceID.Width = 1.5!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtSumPrice, Me.txtQty, Me.txtPrice})
        Me.Detail1.Height = 0.2!
        Me.Detail1.Name = "Detail1"
        '
        'txtDescription
        '
        Me.txtDescription.Height = 0.2!
        Me.txtDescription.Left = 0.2!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Style = "font-size: 6.75pt; text-align: right; font-weight: bold; font-family: Century Go" & _
            "thic"
        Me.txtDescription.Text = "txtDescription"
        Me.txtDescription.Top = 0.0!
        Me.txtDescription.Width = 1.8!
        '
        'txtSumPrice
        '
        Me.txtSumPrice.Height = 0.2!
        Me.txtSumPrice.Left = 2.2!
        Me.txtSumPrice.MultiLine = False
        Me.txtSumPrice.Name = "txtSumPrice"
        Me.txtSumPrice.Style = "font-size: 8.25pt; text-align: right; font-family: Century Gothic"
        Me.txtSumPrice.Text = "txtSumPrice"
        Me.txtSumPrice.Top = 0.0!
        Me.txtSumPrice.Width = 1.1!
        '
        'txtQty
        '
        Me.txtQty.Height = 0.2!
        Me.txtQty.Left = 0!
        Me.txtQty.MultiLine = False
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Style = "font-size: 8.25pt; text-align: right; font-family: Century Gothic"
        Me.txtQty.Text = "txtQty"
        Me.txtQty.Top = 0!
        Me.txtQty.Width = 0.2!
        '
        'txtPrice
        '
        Me.txtPrice.Height = 0.2!
        Me.txtPrice.Left = 0.2!
        Me.txtPrice.MultiLine = False
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Style = "font-size: 8.25pt; text-align: right; font-family: Century Gothic"
        Me.txtPrice.Text = "txtPrice"
        Me.txtPrice.Top = 0!
        Me.txtPrice.Width = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.0!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label4, Me.Label10, Me.Label11, Me.Line1})
        Me.GroupHeader1.Height = 0.2!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label3
        '
        Me.Label3.Height = 0.1!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.2!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 6.75pt; text-align: right; font-weight: bold; font-family: Century Go" & _
            "thic"
        Me.Label3.Text = "Label3"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 0.6799999!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.3!
        Me.Label4.MultiLine = False
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 6.75pt; text-align: left; font-weight: bold; font-style: normal; font" & _
            "-family: Century Gothic"
        Me.Label4.Text = "Label4"
        Me.Label4.Top = 0.0!
        Me.Label4.Width = 0.8999999!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 2.9!
        Me.Label10.MultiLine = False
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 6.75pt; text-align: left; font-weight: bold; font-style: normal; font" & _
            "-family: Century Gothic"
        Me.Label10.Text = "سعر الوحدة"
        Me.Label10.Top = 0.3!
        Me.Label10.Width = 0.8999999!
        '
        'Label11
        '
        Me.Label11.Height = 0.2!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 2.1!
        Me.Label11.MultiLine = False
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 6.75pt; text-align: left; font-weight: bold; font-style: normal; font" & _
            "-family: Century Gothic"
        Me.Label11.Text = "عدد"
        Me.Label11.Top = 0.3!
        Me.Label11.Width = 0.8999999!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.1!
        Me.Line1.LineStyle = DataDynamics.ActiveReports.LineStyle.Dash
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.2!
        Me.Line1.Width = 3.2!
        Me.Line1.X1 = 0.1!
        Me.Line1.X2 = 3.3!
        Me.Line1.Y1 = 0.2!
        Me.Line1.Y2 = 0.2!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNetTotal, Me.txtCash, Me.txtChange, Me.Label7, Me.Label8, Me.Label9, Me.lblFooterBill1, Me.lblFooterBill2, Me.Line2})
        Me.GroupFooter1.Height = 1.5!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'txtNetTotal
        '
        Me.txtNetTotal.Height = 0.2!
        Me.txtNetTotal.Left = 1.0!
        Me.txtNetTotal.MultiLine = False
        Me.txtNetTotal.Name = "txtNetTotal"
        Me.txtNetTotal.Style = "font-size: 8.25pt; text-align: right; font-family: Century Gothic"
        Me.txtNetTotal.Text = "txtNetTotal"
        Me.txtNetTotal.Top = 0.3!
        Me.txtNetTotal.Width = 1.8!
        '
        'txtCash
        '
        Me.txtCash.Height = 0.2!
        Me.txtCash.Left = 1.0!
        Me.txtCash.MultiLine = False
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Style = "font-size: 8.25pt; text-align: right; font-family: Century Gothic"
        Me.txtCash.Text = "txtCash"
        Me.txtCash.Top = 0.6!
        Me.txtCash.Width = 1.8!
        '
        'txtChange
        '
        Me.txtChange.Height = 0.2!
        Me.txtChange.Left = 1.0!
        Me.txtChange.MultiLine = False
        Me.txtChange.Name = "txtChange"
        Me.txtChange.Style = "font-size: 8.25pt; text-align: right; font-family: Century Gothic"
        Me.txtChange.Text = "txtChange"
        Me.txtChange.Top = 0.8999999!
        Me.txtChange.Width = 1.8!
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 0.2!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 6.75pt; text-align: right; font-weight: bold; font-style: normal; fon" & _
            "t-family: Century Gothic"
        Me.Label7.Text = "مباشر"
        Me.Label7.Top = 0.3!
        Me.Label7.Width = 0.65!
        '
        'Label8
        '
        Me.Label8.Height = 0.2!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.2!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 6.75pt; text-align: right; font-weight: bold; font-style: normal; fon" & _
            "t-family: Century Gothic"
        Me.Label8.Text = "نقدا"
        Me.Label8.Top = 0.6!
        Me.Label8.Width = 0.65!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.2!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 6.75pt; text-align: right; font-weight: bold; font-style: normal; fon" & _
            "t-family: Century Gothic"
        Me.Label9.Text = "متبقي"
        Me.Label9.Top = 0.8999999!
        Me.Label9.Width = 0.65!
        '
        'lblFooterBill1
        '
        Me.lblFooterBill1.Height = 0.2!
        Me.lblFooterBill1.HyperLink = Nothing
        Me.lblFooterBill1.Left = 0.3!
        Me.lblFooterBill1.Name = "lblFooterBill1"
        Me.lblFooterBill1.Style = "font-size: 6.75pt; text-align: left; font-family: Century Gothic"
        Me.lblFooterBill1.Text = "lblFooterBill1"
        Me.lblFooterBill1.Top = 1.5!
        Me.lblFooterBill1.Width = 3.4!
        '
        'lblFooterBill2
        '
        Me.lblFooterBill2.Height = 0.2!
        Me.lblFooterBill2.HyperLink = Nothing
        Me.lblFooterBill2.Left = 0.3!
        Me.lblFooterBill2.Name = "lblFooterBill2"
        Me.lblFooterBill2.Style = "font-size: 6.75pt; text-align: left; font-family: Century Gothic"
        Me.lblFooterBill2.Text = "lblFooterBill2"
        Me.lblFooterBill2.Top = 1.7!
        Me.lblFooterBill2.Visible = False
        Me.lblFooterBill2.Width = 3.4!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.1!
        Me.Line2.LineStyle = DataDynamics.ActiveReports.LineStyle.Dash
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.2!
        Me.Line2.Width = 3.2!
        Me.Line2.X1 = 0.1!
        Me.Line2.X2 = 3.3!
        Me.Line2.Y1 = 0.2!
        Me.Line2.Y2 = 0.2!
        '
        'lblHeaderBill3
        '
        Me.lblHeaderBill3.Height = 0.2!
        Me.lblHeaderBill3.HyperLink = Nothing
        Me.lblHeaderBill3.Left = 1.1!
        Me.lblHeaderBill3.Name = "lblHeaderBill3"
        Me.lblHeaderBill3.Style = "font-size: 6.75pt; text-align: center; font-weight: bold; font-family: Century G" & _
            "othic"
        Me.lblHeaderBill3.Text = "lblHeaderBill3"
        Me.lblHeaderBill3.Top = 0.4640002!
        Me.lblHeaderBill3.Width = 2.4!
        '
        'lblHeaderBill4
        '
        Me.lblHeaderBill4.Height = 0.2!
        Me.lblHeaderBill4.HyperLink = Nothing
        Me.lblHeaderBill4.Left = 1.1!
        Me.lblHeaderBill4.Name = "lblHeaderBill4"
        Me.lblHeaderBill4.Style = "font-size: 6.75pt; text-align: center; font-weight: bold; font-family: Century G" & _
            "othic"
        Me.lblHeaderBill4.Text = "lblHeaderBill4"
        Me.lblHeaderBill4.Top = 0.5640001!
        Me.lblHeaderBill4.Width = 2.4!
        '
        'arPrintSlip3InchFormal
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 3.4!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: ""Arial""; font-style: normal; font-variant: normal; font-weight: " & _
                    "normal; font-size: 10pt; font-size-adjust: none; font-stretch: normal", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-weight: bold; font-size: 13pt", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: italic; font-weight: bold; font-size: 10pt", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt", "Heading3", "Normal"))
        CType(Me.lblHeaderBill1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeaderBill2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooterBill1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooterBill2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeaderBill3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeaderBill4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Unbound mode: each call asks for one more record. With N grid rows, calls 1 to N return EOF
    ''' False and call N+1 ends the data, so an empty grid prints no item rows.
    ''' </summary>
    Private Sub arPrintSlip3InchFormal_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        fetchCount += 1
        ' RowCount is read again on every call, so the end of the data follows the grid's row
        ' count at the moment of each fetch.
        If fetchCount > frmCashDetail.DetailGrid.RowCount Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the grid row at rowIndex and then advances it, so rows print in grid order only while
    ''' Format runs exactly once per fetched record.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' The grid and boxes of frmCashDetail are read directly while the report runs, so that
        ' form must still hold the sale's data until printing ends. Grid columns are used as
        ' follows: 1 for the description, 2 for the quantity and 3 for the unit price.
        With frmCashDetail
            ' Prefixing "" turns an empty cell value into empty text before Trim runs.
            Me.txtDescription.Text = "" & Trim(.DetailGrid.Rows(rowIndex).Cells(1).Value)
            ' An empty style string in Format gives the number's general form, e.g. 4.5 prints as
            ' 4.5 with no padding or grouping.
            Me.txtPrice.Text = "" & Format(CDbl(.DetailGrid.Rows(rowIndex).Cells(3).Value), "")
            ' A whole quantity such as 3.0 prints as 3, while a fractional one such as 2.5 keeps
            ' its decimals.
            If .DetailGrid.Rows(rowIndex).Cells(2).Value = Int(.DetailGrid.Rows(rowIndex).Cells(2).Value) Then
                ' This branch is taken only when the value has no fraction, so CInt receives a
                ' whole number. A whole quantity outside the Integer range still raises an
                ' overflow.
                Me.txtQty.Text = Format(CInt(.DetailGrid.Rows(rowIndex).Cells(2).Value), "")
            Else
                Me.txtQty.Text = Format(CDbl(.DetailGrid.Rows(rowIndex).Cells(2).Value), "")
            End If
            ' Line total is quantity times unit price, e.g. 2.5 x 4 = 10.
            Me.txtSumPrice.Text = Format(CDbl(.DetailGrid.Rows(rowIndex).Cells(2).Value) * CDbl(.DetailGrid.Rows(rowIndex).Cells(3).Value), "")
        End With
        ' The running total is parsed back from the printed line total, so that text must stay
        ' numeric or CDbl raises an error.
        totalAmount += CDbl(Me.txtSumPrice.Text)
        ' The index must advance only after every read above, because all of them address the same
        ' row.
        rowIndex += 1
    End Sub

    ''' <summary>
    ''' Runs before any data is fetched. The page settings here replace the designer's 8.27-inch
    ''' paper width. Clearing every field keeps designer placeholder text off the receipt when a
    ''' handler never sets a value.
    ''' </summary>
    Private Sub arPrintSlip3InchFormal_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DataInitialize
        With Me.PageSettings
            ' The left margin and paper width pass through CmToInch, while the top and bottom
            ' margins are given directly in report units.
            .Margins.Left = CmToInch(0.1!)
            .Margins.Right = 0!
            .Margins.Top = 0.1!
            .Margins.Bottom = 0.1!
            .Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
            .PaperKind = System.Drawing.Printing.PaperKind.Custom
            .PaperWidth = CmToInch(8.0!)
        End With
        Me.lblHeaderBill1.Text = ""
        Me.lblHeaderBill2.Text = ""
        Me.lblHeaderBill3.Text = ""
        Me.lblHeaderBill4.Text = ""
        Me.lblFooterBill1.Text = ""
        Me.lblFooterBill2.Text = ""
        Me.lblDateTime.Text = ""
        Me.lblInvoiceID.Text = ""
        Me.txtDescription.Text = ""
        Me.txtPrice.Text = ""
        Me.txtQty.Text = ""
        Me.txtSumPrice.Text = ""
        Me.txtNetTotal.Text = ""
        Me.txtCash.Text = ""
        Me.txtChange.Text = ""
    End Sub

    ''' <summary>
    ''' Each footer figure is taken from frmCashDetail or AppFlags. None of them is computed from
    ''' the detail rows.
    ''' </summary>
    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        With frmCashDetail
            ' CDbl raises an error if this box holds empty or non-numeric text.
            Me.txtNetTotal.Text = "" & Format(CDbl(.ChangeTextBox.Text), "")
            ' Cash and change come from AppFlags rather than the form, so the caller must set both
            ' before the report runs.
            Me.txtCash.Text = "" & Format(AppFlags.CashAmount, "")
            Me.txtChange.Text = "" & Format(AppFlags.ChangeAmount, "")
        End With
        ' Unlike most fields here, FooterMessage is assigned as is, with no "" prefix.
        Me.lblFooterBill1.Text = RecordStore.Product.FooterMessage
    End Sub

    ''' <summary>
    ''' Company details come from RecordStore.Product, and the date, time and invoice number come
    ''' from frmCashDetail.
    ''' </summary>
    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        Me.lblHeaderBill1.Text = Trim(RecordStore.Product.CompanyName)
        Dim strAddress As String
        ' Address is trimmed only when ShowFullAddress is on and City is not blank; Area, City and
        ' Country are always trimmed.
        If RecordStore.Product.ShowFullAddress Then
            If Trim(RecordStore.Product.City) = "" Then
                ' The address parts are joined with empty strings, so any spacing must already be
                ' in the stored values. For example, Area "North" and City "Town" print as
                ' "NorthTown".
                strAddress = "" & RecordStore.Product.Address & "" & Trim(RecordStore.Product.Area) & "" & Trim(RecordStore.Product.City) & "" & Trim(RecordStore.Product.Country)
            Else
                strAddress = "" & Trim(RecordStore.Product.Address) & "" & Trim(RecordStore.Product.Area) & "" & Trim(RecordStore.Product.City) & "" & Trim(RecordStore.Product.Country)
            End If
        Else
            strAddress = "" & RecordStore.Product.Address & "" & Trim(RecordStore.Product.Area) & "" & Trim(RecordStore.Product.City) & "" & Trim(RecordStore.Product.Country)
        End If
        ' All three branches build the address from the same four parts, so only the trimming of
        ' Address differs between them.
        Me.lblHeaderBill2.Text = strAddress
        ' Phone is prefixed with "" so an empty value prints as blank text, while Website on the
        ' next line is assigned unchanged.
        Me.lblHeaderBill3.Text = "" & RecordStore.Product.Phone
        Me.lblHeaderBill4.Text = RecordStore.Product.Website
        ' Date and time come from two separate pickers, the date in short form and the time in
        ' long form.
        Me.lblDateTime.Text = "" & FormatDateTime(frmCashDetail.dtpEntryDate.Value, DateFormat.ShortDate) & "" & FormatDateTime(frmCashDetail.dtpEntryTime.Value, DateFormat.LongTime)
        ' The invoice number is copied as the form's text, with no formatting or check.
        Me.lblInvoiceID.Text = "" & frmCashDetail.txtCashNumber.Text
    End Sub
End Class
