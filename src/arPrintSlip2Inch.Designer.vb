<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arPrintSlip2Inch
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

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
    Private WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arPrintSlip2Inch))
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
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblHeaderBill1, Me.lblHeaderBill2, Me.lblDateTime, Me.lblInvoiceID})
        Me.PageHeader1.Height = 0.9!
        Me.PageHeader1.Name = "PageHeader1"
        Me.lblHeaderBill1.HyperLink = Nothing
        Me.lblHeaderBill1.Name = "lblHeaderBill1"
        Me.lblHeaderBill1.Height = 0.2!
        Me.lblHeaderBill1.Left = 0.0!
        Me.lblHeaderBill1.Top = 0.0!
        Me.lblHeaderBill1.Width = 1.68!
        Me.lblHeaderBill1.Text = "lblHeaderBill1"
        Me.lblHeaderBill2.HyperLink = Nothing
        Me.lblHeaderBill2.Name = "lblHeaderBill2"
        Me.lblHeaderBill2.Height = 0.2!
        Me.lblHeaderBill2.Left = 0.0!
        Me.lblHeaderBill2.Top = 0.2!
        Me.lblHeaderBill2.Width = 1.68!
        Me.lblHeaderBill2.Text = "lblHeaderBill2"
        Me.lblDateTime.HyperLink = Nothing
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.Height = 0.2!
        Me.lblDateTime.Left = 0.0!
        Me.lblDateTime.Top = 0.45!
        Me.lblDateTime.Width = 1.68!
        Me.lblDateTime.Text = "lblDateTime"
        Me.lblInvoiceID.HyperLink = Nothing
        Me.lblInvoiceID.Name = "lblInvoiceID"
        Me.lblInvoiceID.Height = 0.2!
        Me.lblInvoiceID.Left = 0.0!
        Me.lblInvoiceID.Top = 0.65!
        Me.lblInvoiceID.Width = 1.68!
        Me.lblInvoiceID.Text = "lblInvoiceID"
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtSumPrice, Me.txtQty, Me.txtPrice})
        Me.Detail1.Height = 0.2!
        Me.Detail1.Name = "Detail1"
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Height = 0.2!
        Me.txtDescription.Left = 0.0!
        Me.txtDescription.Top = 0.0!
        Me.txtDescription.Width = 0.7!
        Me.txtDescription.Text = "txtDescription"
        Me.txtSumPrice.Name = "txtSumPrice"
        Me.txtSumPrice.Height = 0.2!
        Me.txtSumPrice.Left = 1.3!
        Me.txtSumPrice.Top = 0.0!
        Me.txtSumPrice.Width = 0.38!
        Me.txtSumPrice.Text = "txtSumPrice"
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Height = 0.2!
        Me.txtQty.Left = 0.7!
        Me.txtQty.Top = 0.0!
        Me.txtQty.Width = 0.25!
        Me.txtQty.Text = "txtQty"
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Height = 0.2!
        Me.txtPrice.Left = 0.95!
        Me.txtPrice.Top = 0.0!
        Me.txtPrice.Width = 0.35!
        Me.txtPrice.Text = "txtPrice"
        Me.PageFooter1.Height = 0.0!
        Me.PageFooter1.Name = "PageFooter1"
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label4, Me.Label10, Me.Label11, Me.Line1})
        Me.GroupHeader1.Height = 0.25!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.Label3.HyperLink = Nothing
        Me.Label3.Name = "Label3"
        Me.Label3.Height = 0.2!
        Me.Label3.Left = 0.0!
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 0.7!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Name = "Label4"
        Me.Label4.Height = 0.2!
        Me.Label4.Left = 0.7!
        Me.Label4.Top = 0.0!
        Me.Label4.Width = 0.25!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Name = "Label10"
        Me.Label10.Height = 0.2!
        Me.Label10.Left = 0.95!
        Me.Label10.Top = 0.0!
        Me.Label10.Width = 0.35!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Name = "Label11"
        Me.Label11.Height = 0.2!
        Me.Label11.Left = 1.3!
        Me.Label11.Top = 0.0!
        Me.Label11.Width = 0.38!
        Me.Line1.Name = "Line1"
        Me.Line1.Left = 0.0!
        Me.Line1.Top = 0.22!
        Me.Line1.Width = 1.68!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 1.68!
        Me.Line1.Y1 = 0.22!
        Me.Line1.Y2 = 0.22!
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNetTotal, Me.txtCash, Me.txtChange, Me.Label7, Me.Label8, Me.Label9, Me.lblFooterBill1, Me.lblFooterBill2, Me.Line2})
        Me.GroupFooter1.Height = 1.2!
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.txtNetTotal.Name = "txtNetTotal"
        Me.txtNetTotal.Height = 0.2!
        Me.txtNetTotal.Left = 1.0!
        Me.txtNetTotal.Top = 0.05!
        Me.txtNetTotal.Width = 0.68!
        Me.txtNetTotal.Text = "txtNetTotal"
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Height = 0.2!
        Me.txtCash.Left = 1.0!
        Me.txtCash.Top = 0.25!
        Me.txtCash.Width = 0.68!
        Me.txtCash.Text = "txtCash"
        Me.txtChange.Name = "txtChange"
        Me.txtChange.Height = 0.2!
        Me.txtChange.Left = 1.0!
        Me.txtChange.Top = 0.45!
        Me.txtChange.Width = 0.68!
        Me.txtChange.Text = "txtChange"
        Me.Label7.HyperLink = Nothing
        Me.Label7.Name = "Label7"
        Me.Label7.Height = 0.2!
        Me.Label7.Left = 0.0!
        Me.Label7.Top = 0.05!
        Me.Label7.Width = 1.0!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Name = "Label8"
        Me.Label8.Height = 0.2!
        Me.Label8.Left = 0.0!
        Me.Label8.Top = 0.25!
        Me.Label8.Width = 1.0!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Name = "Label9"
        Me.Label9.Height = 0.2!
        Me.Label9.Left = 0.0!
        Me.Label9.Top = 0.45!
        Me.Label9.Width = 1.0!
        Me.lblFooterBill1.HyperLink = Nothing
        Me.lblFooterBill1.Name = "lblFooterBill1"
        Me.lblFooterBill1.Height = 0.2!
        Me.lblFooterBill1.Left = 0.0!
        Me.lblFooterBill1.Top = 0.75!
        Me.lblFooterBill1.Width = 1.68!
        Me.lblFooterBill1.Text = "lblFooterBill1"
        Me.lblFooterBill2.HyperLink = Nothing
        Me.lblFooterBill2.Name = "lblFooterBill2"
        Me.lblFooterBill2.Height = 0.2!
        Me.lblFooterBill2.Left = 0.0!
        Me.lblFooterBill2.Top = 0.95!
        Me.lblFooterBill2.Width = 1.68!
        Me.lblFooterBill2.Text = "lblFooterBill2"
        Me.Line2.Name = "Line2"
        Me.Line2.Left = 0.0!
        Me.Line2.Top = 0.7!
        Me.Line2.Width = 1.68!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 1.68!
        Me.Line2.Y1 = 0.7!
        Me.Line2.Y2 = 0.7!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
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
