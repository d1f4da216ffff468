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
        Me.PageHeader1.Name = "PageHeader1"
        Me.lblHeaderBill1.HyperLink = Nothing
        Me.lblHeaderBill1.Name = "lblHeaderBill1"
        Me.lblHeaderBill1.Text = "lblHeaderBill1"
        Me.lblHeaderBill2.HyperLink = Nothing
        Me.lblHeaderBill2.Name = "lblHeaderBill2"
        Me.lblHeaderBill2.Text = "lblHeaderBill2"
        Me.lblDateTime.HyperLink = Nothing
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.Text = "lblDateTime"
        Me.lblInvoiceID.HyperLink = Nothing
        Me.lblInvoiceID.Name = "lblInvoiceID"
        Me.lblInvoiceID.Text = "lblInvoiceID"
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtSumPrice, Me.txtQty, Me.txtPrice})
        Me.Detail1.Name = "Detail1"
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Text = "txtDescription"
        Me.txtSumPrice.Name = "txtSumPrice"
        Me.txtSumPrice.Text = "txtSumPrice"
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Text = "txtQty"
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Text = "txtPrice"
        Me.PageFooter1.Name = "PageFooter1"
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label4, Me.Label10, Me.Label11, Me.Line1})
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.Label3.HyperLink = Nothing
        Me.Label3.Name = "Label3"
        Me.Label4.HyperLink = Nothing
        Me.Label4.Name = "Label4"
        Me.Label10.HyperLink = Nothing
        Me.Label10.Name = "Label10"
        Me.Label11.HyperLink = Nothing
        Me.Label11.Name = "Label11"
        Me.Line1.Name = "Line1"
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNetTotal, Me.txtCash, Me.txtChange, Me.Label7, Me.Label8, Me.Label9, Me.lblFooterBill1, Me.lblFooterBill2, Me.Line2})
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.txtNetTotal.Name = "txtNetTotal"
        Me.txtNetTotal.Text = "txtNetTotal"
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Text = "txtCash"
        Me.txtChange.Name = "txtChange"
        Me.txtChange.Text = "txtChange"
        Me.Label7.HyperLink = Nothing
        Me.Label7.Name = "Label7"
        Me.Label8.HyperLink = Nothing
        Me.Label8.Name = "Label8"
        Me.Label9.HyperLink = Nothing
        Me.Label9.Name = "Label9"
        Me.lblFooterBill1.HyperLink = Nothing
        Me.lblFooterBill1.Name = "lblFooterBill1"
        Me.lblFooterBill1.Text = "lblFooterBill1"
        Me.lblFooterBill2.HyperLink = Nothing
        Me.lblFooterBill2.Name = "lblFooterBill2"
        Me.lblFooterBill2.Text = "lblFooterBill2"
        Me.Line2.Name = "Line2"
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
