<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class arPrintSlip3Inch
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the ActiveReports Designer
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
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
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblHeaderBill1, Me.lblHeaderBill2, Me.lblDateTime, Me.lblInvoiceID})
        Me.PageHeader1.Height = 0.9!
        Me.PageHeader1.Name = ""
        '
        'lblHeaderBill1
        '
        Me.lblHeaderBill1.Height = 0.2!
        Me.lblHeaderBill1.HyperLink = Nothing
        Me.lblHeaderBill1.Left = 0.0!
        Me.lblHeaderBill1.Name = ""
        Me.lblHeaderBill1.Style = ""
        Me.lblHeaderBill1.Text = ""
        Me.lblHeaderBill1.Top = 0.0!
        Me.lblHeaderBill1.Width = 2.9!
        '
        'lblHeaderBill2
        '
        Me.lblHeaderBill2.Height = 0.2!
        Me.lblHeaderBill2.HyperLink = Nothing
        Me.lblHeaderBill2.Left = 0.0!
        Me.lblHeaderBill2.Name = ""
        Me.lblHeaderBill2.Style = ""
        Me.lblHeaderBill2.Text = ""
        Me.lblHeaderBill2.Top = 0.2!
        Me.lblHeaderBill2.Width = 2.9!
        '
        'lblDateTime
        '
        Me.lblDateTime.Height = 0.2!
        Me.lblDateTime.HyperLink = Nothing
        Me.lblDateTime.Left = 0.0!
        Me.lblDateTime.MultiLine = False
        Me.lblDateTime.Name = ""
        Me.lblDateTime.Style = ""
        Me.lblDateTime.Text = ""
        Me.lblDateTime.Top = 0.45!
        Me.lblDateTime.Width = 2.9!
        '
        'lblInvoiceID
        '
        Me.lblInvoiceID.Height = 0.2!
        Me.lblInvoiceID.HyperLink = Nothing
        Me.lblInvoiceID.Left = 0.0!
        Me.lblInvoiceID.Name = ""
        Me.lblInvoiceID.Style = ""
        Me.lblInvoiceID.Text = ""
        Me.lblInvoiceID.Top = 0.65!
        Me.lblInvoiceID.Width = 2.9!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtSumPrice, Me.txtQty, Me.txtPrice})
        Me.Detail1.Height = 0.2!
        Me.Detail1.Name = ""
        '
        'txtDescription
        '
        Me.txtDescription.Height = 0.2!
        Me.txtDescription.Left = 0.0!
        Me.txtDescription.Name = ""
        Me.txtDescription.Style = ""
        Me.txtDescription.Text = ""
        Me.txtDescription.Top = 0.0!
        Me.txtDescription.Width = 1.2!
        '
        'txtSumPrice
        '
        Me.txtSumPrice.Height = 0.2!
        Me.txtSumPrice.Left = 2.2!
        Me.txtSumPrice.MultiLine = False
        Me.txtSumPrice.Name = ""
        Me.txtSumPrice.Style = ""
        Me.txtSumPrice.Text = ""
        Me.txtSumPrice.Top = 0.0!
        Me.txtSumPrice.Width = 0.7!
        '
        'txtQty
        '
        Me.txtQty.Height = 0.2!
        Me.txtQty.Left = 1.2!
        Me.txtQty.MultiLine = False
        Me.txtQty.Name = ""
        Me.txtQty.Style = ""
        Me.txtQty.Text = ""
        Me.txtQty.Top = 0.0!
        Me.txtQty.Width = 0.4!
        '
        'txtPrice
        '
        Me.txtPrice.Height = 0.2!
        Me.txtPrice.Left = 1.6!
        Me.txtPrice.MultiLine = False
        Me.txtPrice.Name = ""
        Me.txtPrice.Style = ""
        Me.txtPrice.Text = ""
        Me.txtPrice.Top = 0.0!
        Me.txtPrice.Width = 0.6!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.0!
        Me.PageFooter1.Name = ""
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label4, Me.Label10, Me.Label11, Me.Line1})
        Me.GroupHeader1.Height = 0.25!
        Me.GroupHeader1.Name = ""
        '
        'Label3
        '
        Me.Label3.Height = 0.2!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.0!
        Me.Label3.Name = ""
        Me.Label3.Style = ""
        Me.Label3.Text = ""
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 1.2!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.2!
        Me.Label4.MultiLine = False
        Me.Label4.Name = ""
        Me.Label4.Style = ""
        Me.Label4.Text = ""
        Me.Label4.Top = 0.0!
        Me.Label4.Width = 0.4!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 1.6!
        Me.Label10.MultiLine = False
        Me.Label10.Name = ""
        Me.Label10.Style = ""
        Me.Label10.Text = ""
        Me.Label10.Top = 0.0!
        Me.Label10.Width = 0.6!
        '
        'Label11
        '
        Me.Label11.Height = 0.2!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 2.2!
        Me.Label11.MultiLine = False
        Me.Label11.Name = ""
        Me.Label11.Style = ""
        Me.Label11.Text = ""
        Me.Label11.Top = 0.0!
        Me.Label11.Width = 0.7!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineStyle = DataDynamics.ActiveReports.LineStyle.Solid
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = ""
        Me.Line1.Top = 0.22!
        Me.Line1.Width = 2.9!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 2.9!
        Me.Line1.Y1 = 0.22!
        Me.Line1.Y2 = 0.22!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNetTotal, Me.txtCash, Me.txtChange, Me.Label7, Me.Label8, Me.Label9, Me.lblFooterBill1, Me.lblFooterBill2, Me.Line2})
        Me.GroupFooter1.Height = 1.2!
        Me.GroupFooter1.Name = ""
        '
        'txtNetTotal
        '
        Me.txtNetTotal.Height = 0.2!
        Me.txtNetTotal.Left = 1.9!
        Me.txtNetTotal.MultiLine = False
        Me.txtNetTotal.Name = ""
        Me.txtNetTotal.Style = ""
        Me.txtNetTotal.Text = ""
        Me.txtNetTotal.Top = 0.05!
        Me.txtNetTotal.Width = 1.0!
        '
        'txtCash
        '
        Me.txtCash.Height = 0.2!
        Me.txtCash.Left = 1.9!
        Me.txtCash.MultiLine = False
        Me.txtCash.Name = ""
        Me.txtCash.Style = ""
        Me.txtCash.Text = ""
        Me.txtCash.Top = 0.25!
        Me.txtCash.Width = 1.0!
        '
        'txtChange
        '
        Me.txtChange.Height = 0.2!
        Me.txtChange.Left = 1.9!
        Me.txtChange.MultiLine = False
        Me.txtChange.Name = ""
        Me.txtChange.Style = ""
        Me.txtChange.Text = ""
        Me.txtChange.Top = 0.45!
        Me.txtChange.Width = 1.0!
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 0.0!
        Me.Label7.Name = ""
        Me.Label7.Style = ""
        Me.Label7.Text = ""
        Me.Label7.Top = 0.05!
        Me.Label7.Width = 1.9!
        '
        'Label8
        '
        Me.Label8.Height = 0.2!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.0!
        Me.Label8.Name = ""
        Me.Label8.Style = ""
        Me.Label8.Text = ""
        Me.Label8.Top = 0.25!
        Me.Label8.Width = 1.9!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.0!
        Me.Label9.Name = ""
        Me.Label9.Style = ""
        Me.Label9.Text = ""
        Me.Label9.Top = 0.45!
        Me.Label9.Width = 1.9!
        '
        'lblFooterBill1
        '
        Me.lblFooterBill1.Height = 0.2!
        Me.lblFooterBill1.HyperLink = Nothing
        Me.lblFooterBill1.Left = 0.0!
        Me.lblFooterBill1.Name = ""
        Me.lblFooterBill1.Style = ""
        Me.lblFooterBill1.Text = ""
        Me.lblFooterBill1.Top = 0.75!
        Me.lblFooterBill1.Width = 2.9!
        '
        'lblFooterBill2
        '
        Me.lblFooterBill2.Height = 0.2!
        Me.lblFooterBill2.HyperLink = Nothing
        Me.lblFooterBill2.Left = 0.0!
        Me.lblFooterBill2.Name = ""
        Me.lblFooterBill2.Style = ""
        Me.lblFooterBill2.Text = ""
        Me.lblFooterBill2.Top = 0.95!
        Me.lblFooterBill2.Visible = False
        Me.lblFooterBill2.Width = 2.9!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineStyle = DataDynamics.ActiveReports.LineStyle.Solid
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = ""
        Me.Line2.Top = 0.02!
        Me.Line2.Width = 2.9!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 2.9!
        Me.Line2.Y1 = 0.02!
        Me.Line2.Y2 = 0.02!
        '
        'arPrintSlip3Inch
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 3.15!
        Me.PrintWidth = 2.9!
        Me.Script = ""
        Me.ScriptLanguage = ""
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", ""))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "", ""))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "", ""))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "", ""))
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
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
End Class
