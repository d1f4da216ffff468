Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

''' <summary>
''' Receipt slip for a cash sale. Item rows come from frmCashDetail.DetailGrid, and the totals, date,
''' time and invoice number come from the same form.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class PrintSlipReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Builds a printed receipt slip from the open cash sale form, using ActiveReports events in a
    ''' fixed order. DataInitialize sets the page size and margins, with the paper height picked
    ''' from RecordStore.Product.PaperSizeOption, and resets every field. Each FetchData call then
    ''' advances mintFetchCount against frmCashDetail.DetailGrid.RowCount to decide whether another
    ''' record follows. For each detail band, Detail_BeforePrint reads the grid row at mintCounter
    ''' and advances it, so the two counters must move in step. The page header and group footer
    ''' fill in shop texts, date, time, invoice number and payment amounts from the form, AppFlags
    ''' and RecordStore.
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
    Private WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line

    ''' <summary>
    ''' Counts FetchData calls; it is the only input to the end-of-data decision, apart from the
    ''' grid's row count.
    ''' </summary>
    Private mintFetchCount As Integer
    ''' <summary>
    ''' Running sum of the printed line totals, increased once per detail band.
    ''' </summary>
    Private mCashFormNetTotal As Double
    ''' <summary>
    ''' Index of the grid row the next detail band prints; Detail_BeforePrint reads it before
    ''' incrementing it.
    ''' </summary>
    Private mintCounter As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Nothing of its own is released here; disposal goes entirely to the base report.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PrintSlipReport))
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
        Me.PageHeader1.Height = Support.ConstantTable.ReadSingle(162776)
        Me.PageHeader1.Name = StringTable2.GetString(284554)
        '
        'lblHeaderBill1
        '
        Me.lblHeaderBill1.Height = Support.ConstantTable.ReadSingle(162780)
        Me.lblHeaderBill1.HyperLink = Nothing
        Me.lblHeaderBill1.Left = Support.ConstantTable.ReadSingle(162784)
        Me.lblHeaderBill1.MultiLine = Support.ConstantTable.ReadInt32(162788) <> 0
        Me.lblHeaderBill1.Name = StringTable2.GetString(312174)
        Me.lblHeaderBill1.Style = StringTable2.GetString(312203)
        Me.lblHeaderBill1.Text = StringTable2.GetString(312174)
        Me.lblHeaderBill1.Top = Support.ConstantTable.ReadSingle(162792)
        Me.lblHeaderBill1.Width = Support.ConstantTable.ReadSingle(162796)
        '
        'lblHeaderBill2
        '
        Me.lblHeaderBill2.Height = Support.ConstantTable.ReadSingle(162800)
        Me.lblHeaderBill2.HyperLink = Nothing
        Me.lblHeaderBill2.Left = Support.ConstantTable.ReadSingle(162804)
        Me.lblHeaderBill2.MultiLine = Support.ConstantTable.ReadInt32(162808) <> 0
        Me.lblHeaderBill2.Name = StringTable2.GetString(312501)
        Me.lblHeaderBill2.Style = StringTable2.GetString(312530)
        Me.lblHeaderBill2.Text = StringTable2.GetString(312501)
        Me.lblHeaderBill2.Top = Support.ConstantTable.ReadSingle(162812)
        Me.lblHeaderBill2.Width = Support.ConstantTable.ReadSingle(162816)
        '
        'lblDateTime
        '
        Me.lblDateTime.Height = Support.ConstantTable.ReadSingle(162820)
        Me.lblDateTime.HyperLink = Nothing
        Me.lblDateTime.Left = Support.ConstantTable.ReadSingle(162824)
        Me.lblDateTime.MultiLine = Support.ConstantTable.ReadInt32(162828) <> 0
        Me.lblDateTime.Name = StringTable2.GetString(312868)
        Me.lblDateTime.Style = StringTable2.GetString(312891)
        Me.lblDateTime.Text = StringTable2.GetString(312868)
        Me.lblDateTime.Top = Support.ConstantTable.ReadSingle(162832)
        Me.lblDateTime.Width = Support.ConstantTable.ReadSingle(162836)
        '
        'lblInvoiceID
        '
        Me.lblInvoiceID.Height = Support.ConstantTable.ReadSingle(162840)
        Me.lblInvoiceID.HyperLink = Nothing
        Me.lblInvoiceID.Left = Support.ConstantTable.ReadSingle(162844)
        Me.lblInvoiceID.Name = StringTable2.GetString(289559)
        Me.lblInvoiceID.Style = StringTable2.GetString(313193)
        Me.lblInvoiceID.Text = StringTable2.GetString(289559)
        Me.lblInvoiceID.Top = Support.ConstantTable.ReadSingle(162848)
        Me.lblInvoiceID.Width = Support.ConstantTable.ReadSingle(162852)
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = Support.ConstantTable.ReadSingle(162856)
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtSumPrice, Me.txtQty, Me.txtPrice})
        Me.Detail1.Height = Support.ConstantTable.ReadSingle(162880)
        Me.Detail1.Name = StringTable2.GetString(284577)
        '
        'txtDescription
        '
        Me.txtDescription.Height = Support.ConstantTable.ReadSingle(162884)
        Me.txtDescription.Left = Support.ConstantTable.ReadSingle(162888)
        Me.txtDescription.Name = StringTable2.GetString(197218)
        Me.txtDescription.Style = StringTable2.GetString(298993)
        Me.txtDescription.Text = StringTable2.GetString(197218)
        Me.txtDescription.Top = Support.ConstantTable.ReadSingle(162892)
        Me.txtDescription.Width = Support.ConstantTable.ReadSingle(162896)
        '
        'txtSumPrice
        '
        Me.txtSumPrice.Height = Support.ConstantTable.ReadSingle(162900)
        Me.txtSumPrice.Left = Support.ConstantTable.ReadSingle(162904)
        Me.txtSumPrice.MultiLine = Support.ConstantTable.ReadInt32(162908) <> 0
        Me.txtSumPrice.Name = StringTable2.GetString(313493)
        Me.txtSumPrice.Style = StringTable2.GetString(313516)
        Me.txtSumPrice.Text = StringTable2.GetString(313493)
        Me.txtSumPrice.Top = Support.ConstantTable.ReadSingle(162912)
        Me.txtSumPrice.Width = Support.ConstantTable.ReadSingle(162916)
        '
        'txtQty
        '
        Me.txtQty.Height = Support.ConstantTable.ReadSingle(162920)
        Me.txtQty.Left = Support.ConstantTable.ReadSingle(162924)
        Me.txtQty.MultiLine = Support.ConstantTable.ReadInt32(162928) <> 0
        Me.txtQty.Name = StringTable2.GetString(12658)
        Me.txtQty.Style = StringTable2.GetString(313516)
        Me.txtQty.Text = StringTable2.GetString(12658)
        Me.txtQty.Top = Support.ConstantTable.ReadSingle(162932)
        Me.txtQty.Width = Support.ConstantTable.ReadSingle(162936)
        '
        'txtPrice
        '
        Me.txtPrice.Height = Support.ConstantTable.ReadSingle(162940)
        Me.txtPrice.Left = Support.ConstantTable.ReadSingle(162944)
        Me.txtPrice.MultiLine = Support.ConstantTable.ReadInt32(162948) <> 0
        Me.txtPrice.Name = StringTable2.GetString(291433)
        Me.txtPrice.Style = StringTable2.GetString(313516)
        Me.txtPrice.Text = StringTable2.GetString(291433)
        Me.txtPrice.Top = Support.ConstantTable.ReadSingle(162952)
        Me.txtPrice.Width = Support.ConstantTable.ReadSingle(162956)
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = Support.ConstantTable.ReadSingle(162960)
        Me.PageFooter1.Name = StringTable2.GetString(285213)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label4, Me.Label10, Me.Label11, Me.Line1})
        Me.GroupHeader1.Height = Support.ConstantTable.ReadSingle(162988)
        Me.GroupHeader1.Name = StringTable2.GetString(313774)
        '
        'Label3
        '
        Me.Label3.Height = Support.ConstantTable.ReadSingle(162992)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = Support.ConstantTable.ReadSingle(162996)
        Me.Label3.Name = StringTable2.GetString(3189)
        Me.Label3.Style = StringTable2.GetString(313799)
        Me.Label3.Text = StringTable2.GetString(178866)
        Me.Label3.Top = Support.ConstantTable.ReadSingle(163000)
        Me.Label3.Width = Support.ConstantTable.ReadSingle(163004)
        '
        'Label4
        '
        Me.Label4.Height = Support.ConstantTable.ReadSingle(163008)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = Support.ConstantTable.ReadSingle(163012)
        Me.Label4.MultiLine = Support.ConstantTable.ReadInt32(163016) <> 0
        Me.Label4.Name = StringTable2.GetString(3026)
        Me.Label4.Style = StringTable2.GetString(314051)
        Me.Label4.Text = StringTable2.GetString(287535)
        Me.Label4.Top = Support.ConstantTable.ReadSingle(163020)
        Me.Label4.Width = Support.ConstantTable.ReadSingle(163024)
        '
        'Label10
        '
        Me.Label10.Height = Support.ConstantTable.ReadSingle(163028)
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = Support.ConstantTable.ReadSingle(163032)
        Me.Label10.MultiLine = Support.ConstantTable.ReadInt32(163036) <> 0
        Me.Label10.Name = StringTable2.GetString(64930)
        Me.Label10.Style = StringTable2.GetString(314051)
        Me.Label10.Text = StringTable2.GetString(18567)
        Me.Label10.Top = Support.ConstantTable.ReadSingle(163040)
        Me.Label10.Width = Support.ConstantTable.ReadSingle(163044)
        '
        'Label11
        '
        Me.Label11.Height = Support.ConstantTable.ReadSingle(163048)
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = Support.ConstantTable.ReadSingle(163052)
        Me.Label11.MultiLine = Support.ConstantTable.ReadInt32(163056) <> 0
        Me.Label11.Name = StringTable2.GetString(12385)
        Me.Label11.Style = StringTable2.GetString(314051)
        Me.Label11.Text = StringTable2.GetString(259878)
        Me.Label11.Top = Support.ConstantTable.ReadSingle(163060)
        Me.Label11.Width = Support.ConstantTable.ReadSingle(163064)
        '
        'Line1
        '
        Me.Line1.Height = Support.ConstantTable.ReadSingle(163068)
        Me.Line1.Left = Support.ConstantTable.ReadSingle(163072)
        Me.Line1.LineStyle = CType(Support.ConstantTable.ReadInt32(163076), DataDynamics.ActiveReports.LineStyle)
        Me.Line1.LineWeight = Support.ConstantTable.ReadSingle(163080)
        Me.Line1.Name = StringTable2.GetString(295444)
        Me.Line1.Top = Support.ConstantTable.ReadSingle(163084)
        Me.Line1.Width = Support.ConstantTable.ReadSingle(163088)
        Me.Line1.X1 = Support.ConstantTable.ReadSingle(163092)
        Me.Line1.X2 = Support.ConstantTable.ReadSingle(163096)
        Me.Line1.Y1 = Support.ConstantTable.ReadSingle(163100)
        Me.Line1.Y2 = Support.ConstantTable.ReadSingle(163104)
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNetTotal, Me.txtCash, Me.txtChange, Me.Label7, Me.Label8, Me.Label9, Me.lblFooterBill1, Me.lblFooterBill2, Me.Line2})
        Me.GroupFooter1.Height = Support.ConstantTable.ReadSingle(163148)
        Me.GroupFooter1.Name = StringTable2.GetString(314347)
        '
        'txtNetTotal
        '
        Me.txtNetTotal.Height = Support.ConstantTable.ReadSingle(163152)
        Me.txtNetTotal.Left = Support.ConstantTable.ReadSingle(163156)
        Me.txtNetTotal.MultiLine = Support.ConstantTable.ReadInt32(163160) <> 0
        Me.txtNetTotal.Name = StringTable2.GetString(13098)
        Me.txtNetTotal.Style = StringTable2.GetString(314051)
        Me.txtNetTotal.Text = StringTable2.GetString(13098)
        Me.txtNetTotal.Top = Support.ConstantTable.ReadSingle(163164)
        Me.txtNetTotal.Width = Support.ConstantTable.ReadSingle(163168)
        '
        'txtCash
        '
        Me.txtCash.Height = Support.ConstantTable.ReadSingle(163172)
        Me.txtCash.Left = Support.ConstantTable.ReadSingle(163176)
        Me.txtCash.MultiLine = Support.ConstantTable.ReadInt32(163180) <> 0
        Me.txtCash.Name = StringTable2.GetString(40238)
        Me.txtCash.Style = StringTable2.GetString(314051)
        Me.txtCash.Text = StringTable2.GetString(40238)
        Me.txtCash.Top = Support.ConstantTable.ReadSingle(163184)
        Me.txtCash.Width = Support.ConstantTable.ReadSingle(163188)
        '
        'txtChange
        '
        Me.txtChange.Height = Support.ConstantTable.ReadSingle(163192)
        Me.txtChange.Left = Support.ConstantTable.ReadSingle(163196)
        Me.txtChange.MultiLine = Support.ConstantTable.ReadInt32(163200) <> 0
        Me.txtChange.Name = StringTable2.GetString(40310)
        Me.txtChange.Style = StringTable2.GetString(314051)
        Me.txtChange.Text = StringTable2.GetString(40310)
        Me.txtChange.Top = Support.ConstantTable.ReadSingle(163204)
        Me.txtChange.Width = Support.ConstantTable.ReadSingle(163208)
        '
        'Label7
        '
        Me.Label7.Height = Support.ConstantTable.ReadSingle(163212)
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = Support.ConstantTable.ReadSingle(163216)
        Me.Label7.Name = StringTable2.GetString(2910)
        Me.Label7.Style = StringTable2.GetString(314372)
        Me.Label7.Text = StringTable2.GetString(314630)
        Me.Label7.Top = Support.ConstantTable.ReadSingle(163220)
        Me.Label7.Width = Support.ConstantTable.ReadSingle(163224)
        '
        'Label8
        '
        Me.Label8.Height = Support.ConstantTable.ReadSingle(163228)
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = Support.ConstantTable.ReadSingle(163232)
        Me.Label8.Name = StringTable2.GetString(44582)
        Me.Label8.Style = StringTable2.GetString(314372)
        Me.Label8.Text = StringTable2.GetString(314675)
        Me.Label8.Top = Support.ConstantTable.ReadSingle(163236)
        Me.Label8.Width = Support.ConstantTable.ReadSingle(163240)
        '
        'Label9
        '
        Me.Label9.Height = Support.ConstantTable.ReadSingle(163244)
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = Support.ConstantTable.ReadSingle(163248)
        Me.Label9.Name = StringTable2.GetString(44622)
        Me.Label9.Style = StringTable2.GetString(314372)
        Me.Label9.Text = StringTable2.GetString(314696)
        Me.Label9.Top = Support.ConstantTable.ReadSingle(163252)
        Me.Label9.Width = Support.ConstantTable.ReadSingle(163256)
        '
        'lblFooterBill1
        '
        Me.lblFooterBill1.Height = Support.ConstantTable.ReadSingle(163260)
        Me.lblFooterBill1.HyperLink = Nothing
        Me.lblFooterBill1.Left = Support.ConstantTable.ReadSingle(163264)
        Me.lblFooterBill1.MultiLine = Support.ConstantTable.ReadInt32(163268) <> 0
        Me.lblFooterBill1.Name = StringTable2.GetString(314713)
        Me.lblFooterBill1.Style = StringTable2.GetString(312891)
        Me.lblFooterBill1.Text = StringTable2.GetString(314713)
        Me.lblFooterBill1.Top = Support.ConstantTable.ReadSingle(163272)
        Me.lblFooterBill1.Width = Support.ConstantTable.ReadSingle(163276)
        '
        'lblFooterBill2
        '
        Me.lblFooterBill2.Height = Support.ConstantTable.ReadSingle(163280)
        Me.lblFooterBill2.HyperLink = Nothing
        Me.lblFooterBill2.Left = Support.ConstantTable.ReadSingle(163284)
        Me.lblFooterBill2.Name = StringTable2.GetString(314742)
        Me.lblFooterBill2.Style = StringTable2.GetString(314771)
        Me.lblFooterBill2.Text = StringTable2.GetString(314742)
        Me.lblFooterBill2.Top = Support.ConstantTable.ReadSingle(163288)
        Me.lblFooterBill2.Visible = Support.ConstantTable.ReadInt32(163292) <> 0
        Me.lblFooterBill2.Width = Support.ConstantTable.ReadSingle(163296)
        '
        'Line2
        '
        Me.Line2.Height = Support.ConstantTable.ReadSingle(163300)
        Me.Line2.Left = Support.ConstantTable.ReadSingle(163304)
        Me.Line2.LineStyle = CType(Support.ConstantTable.ReadInt32(163308), DataDynamics.ActiveReports.LineStyle)
        Me.Line2.LineWeight = Support.ConstantTable.ReadSingle(163312)
        Me.Line2.Name = StringTable2.GetString(295373)
        Me.Line2.Top = Support.ConstantTable.ReadSingle(163316)
        Me.Line2.Width = Support.ConstantTable.ReadSingle(163320)
        Me.Line2.X1 = Support.ConstantTable.ReadSingle(163324)
        Me.Line2.X2 = Support.ConstantTable.ReadSingle(163328)
        Me.Line2.Y1 = Support.ConstantTable.ReadSingle(163332)
        Me.Line2.Y2 = Support.ConstantTable.ReadSingle(163336)
        '
        'PrintSlipReport
        '
        Me.MasterReport = Support.ConstantTable.ReadInt32(163340) <> 0
        Me.PageSettings.PaperHeight = Support.ConstantTable.ReadSingle(163344)
        Me.PageSettings.PaperWidth = Support.ConstantTable.ReadSingle(163348)
        Me.PrintWidth = Support.ConstantTable.ReadSingle(163352)
        Me.Script = StringTable2.GetString(315017)
        Me.ScriptLanguage = StringTable2.GetString(286865)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(StringTable2.GetString(285236), StringTable2.GetString(285502)))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(StringTable2.GetString(285515), StringTable2.GetString(285584), StringTable2.GetString(285502)))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(StringTable2.GetString(285601), StringTable2.GetString(285771), StringTable2.GetString(285502)))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(StringTable2.GetString(285788), StringTable2.GetString(285857), StringTable2.GetString(285502)))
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

    Private Sub ActiveReport_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The detail row count is tied to ItemsGrid.RowCount, and mintCounter must advance in step
        ' with this counter. Both start at zero only on a fresh instance, and nothing here resets
        ' them.
        mintFetchCount = mintFetchCount + Support.ConstantTable.ReadInt32(163364)
        ' The comparison is strict, so a count equal to RowCount still takes the Else branch; both
        ' EOF values come from table entries rather than literals.
        If mintFetchCount > frmCashDetail.DetailGrid.RowCount Then
            eArgs.EOF = Support.ConstantTable.ReadInt32(163368) <> 0
        Else
            eArgs.EOF = Support.ConstantTable.ReadInt32(163372) <> 0
        End If
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.BeforePrint
        With frmCashDetail
            ' mintCounter is the grid row index for this detail band. CDbl below throws on an
            ' empty, DBNull or non-numeric cell, which stops the whole print.
            txtDescription.Text = "" & Trim(CStr(.DetailGrid.Rows(mintCounter).Cells(Support.ConstantTable.ReadInt32(163376)).Value))
            ' Price, line total and the footer amounts share format entry 9062, so they line up in
            ' one style; quantity uses entry 10638.
            txtPrice.Text = "" & Format(CDbl(.DetailGrid.Rows(mintCounter).Cells(Support.ConstantTable.ReadInt32(163380)).Value), StringTable2.GetString(9062))
            txtQty.Text = "" & Format(CDbl(.DetailGrid.Rows(mintCounter).Cells(Support.ConstantTable.ReadInt32(163384)).Value), StringTable2.GetString(10638))
            ' The line total is the product of two cells, worked out here rather than read from
            ' the grid.
            txtSumPrice.Text = Format(CDbl(.DetailGrid.Rows(mintCounter).Cells(Support.ConstantTable.ReadInt32(163388)).Value) * CDbl(.DetailGrid.Rows(mintCounter).Cells(Support.ConstantTable.ReadInt32(163392)).Value), StringTable2.GetString(9062))
        End With
        ' This adds the formatted text back, so the running sum follows whatever rounding the
        ' format applies.
        mCashFormNetTotal += CDbl(txtSumPrice.Text)
        ' Incremented only after all four cells are read, so every field in one band comes from
        ' the same grid row.
        mintCounter = mintCounter + 1
    End Sub

    Private Sub GroupFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.BeforePrint
        With frmCashDetail
            ' Net total, cash and change are read when the footer prints, from the form and
            ' AppFlags, not from the rows summed above.
            txtNetTotal.Text = "" & Format(CDbl(.ChangeTextBox.Text), StringTable2.GetString(9062))
            ' Cash and change are already numbers in AppFlags and are only formatted, so no
            ' parsing can fail here.
            txtCash.Text = "" & Format(AppFlags.CashAmount, StringTable2.GetString(9062))
            txtChange.Text = "" & Format(AppFlags.ChangeAmount, StringTable2.GetString(9062))
        End With
        ' This replaces the empty text DataInitialize set; lblFooterBill2 gets no text in this
        ' code, and its visibility is left as the designer set it.
        lblFooterBill1.Text = RecordStore.Product.FooterText
    End Sub

    Private Sub ActiveReport_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        With Me.PageSettings
            ' Only the top margin goes through CmToInch.
            .Margins.Top = CmToInch(Support.ConstantTable.ReadSingle(163400))
            .Margins.Bottom = Support.ConstantTable.ReadSingle(163404)
            .Margins.Left = Support.ConstantTable.ReadSingle(163408)
            .Margins.Right = Support.ConstantTable.ReadSingle(163412)
            ' Orientation and paper kind are integers from the constant table, cast to their
            ' enums.
            .Orientation = CType(Support.ConstantTable.ReadInt32(163416), PageOrientation)
            .PaperKind = CType(Support.ConstantTable.ReadInt32(163420), System.Drawing.Printing.PaperKind)
            ' This overrides the paper width set in InitializeComponent.
            .PaperWidth = CmToInch(Support.ConstantTable.ReadSingle(163424))
            ' Only two offsets of PaperSizeOption set a height. Any other value keeps the designer
            ' height.
            Select Case RecordStore.Product.PaperSizeOption - Support.ConstantTable.ReadInt32(163428)
                ' The case is the option minus a table offset k: option k selects the first
                ' height, k+1 the second, and k+2 or anything below k matches neither.
                Case 0
                    .PaperHeight = CmToInch(Support.ConstantTable.ReadSingle(163432))
                Case 1
                    .PaperHeight = CmToInch(Support.ConstantTable.ReadSingle(163436))
            End Select
        End With

        ' Every field is cleared or reset before any section prints, so stale text cannot carry
        ' over.
        lblHeaderBill1.Text = ""
        lblHeaderBill2.Text = ""
        lblFooterBill1.Text = ""
        lblFooterBill2.Text = ""
        lblDateTime.Text = ""
        lblInvoiceID.Text = ""
        txtDescription.Text = ""
        ' Numeric fields start with formatted placeholder entries instead of blank text, unlike
        ' the labels above.
        txtPrice.Text = StringTable2.GetString(10638)
        txtQty.Text = StringTable2.GetString(12928)
        txtSumPrice.Text = StringTable2.GetString(10638)
        txtNetTotal.Text = StringTable2.GetString(10638)
        txtCash.Text = StringTable2.GetString(10638)
        txtChange.Text = StringTable2.GetString(10638)
    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.BeforePrint
        ' Header texts are read on each page header, so a change to the defaults shows on the next
        ' page.
        lblHeaderBill1.Text = RecordStore.Product.HeaderText1
        lblHeaderBill2.Text = RecordStore.Product.HeaderText2
        ' Date and time come from two separate pickers on frmCashDetail, each with its own
        ' DateFormat from the table, joined by a prefix and separator string.
        lblDateTime.Text = StringTable2.GetString(315026) & FormatDateTime(frmCashDetail.dtpEntryDate.Value, CType(Support.ConstantTable.ReadInt32(163440), DateFormat)) & StringTable2.GetString(40113) & FormatDateTime(frmCashDetail.dtpEntryTime.Value, CType(Support.ConstantTable.ReadInt32(163444), DateFormat))
        ' The invoice number is appended exactly as typed in txtCashNumber, with no parsing or
        ' formatting.
        lblInvoiceID.Text = StringTable2.GetString(20966) & frmCashDetail.txtCashNumber.Text
    End Sub

End Class
