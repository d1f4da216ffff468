Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Data
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports BarcodeLib.Barcode
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraPrinting.Drawing
Imports DevComponents.DotNetBar

Imports System.Management

Imports System.ComponentModel

Imports ActiveReports.Export

Imports ActiveReports.Export.Pdf
Imports ActiveReports.Export.Excel

Imports Support

Partial Public Class arCoverPage
    Inherits DataDynamics.ActiveReports.ActiveReport

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arCoverPage))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.Shape1 = New DataDynamics.ActiveReports.Shape()
        Me.Shape2 = New DataDynamics.ActiveReports.Shape()
        Me.Shape3 = New DataDynamics.ActiveReports.Shape()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Shape4 = New DataDynamics.ActiveReports.Shape()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Shape5 = New DataDynamics.ActiveReports.Shape()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Shape6 = New DataDynamics.ActiveReports.Shape()
        Me.Shape7 = New DataDynamics.ActiveReports.Shape()
        Me.Shape8 = New DataDynamics.ActiveReports.Shape()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.TextBox3 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox()
        Me.Shape9 = New DataDynamics.ActiveReports.Shape()
        Me.Barcode1 = New DataDynamics.ActiveReports.Barcode()
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.TextBox8 = New DataDynamics.ActiveReports.TextBox()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Line2 = New DataDynamics.ActiveReports.Line()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.Picture1 = New DataDynamics.ActiveReports.Picture()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.TextBox9 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox10 = New DataDynamics.ActiveReports.TextBox()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = ResourceReader.ReadSingle(157800)
        Me.PageHeader.Name = StringTable2.GetString(284554)
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = ResourceReader.ReadSingle(157804)
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Shape1, Me.Shape2, Me.Shape3, Me.Label1, Me.Shape4, Me.Label2, Me.Shape5, Me.Label3, Me.Label4, Me.Label5, Me.Shape6, Me.Shape7, Me.Shape8, Me.TextBox1, Me.TextBox2, Me.Label6, Me.TextBox3, Me.TextBox4, Me.Shape9, Me.Barcode1, Me.TextBox5, Me.TextBox6, Me.Label7, Me.TextBox7, Me.Label8, Me.Label9, Me.TextBox8, Me.Line1, Me.Line2, Me.Line3, Me.Picture1, Me.Label10, Me.Label11, Me.TextBox9, Me.TextBox10, Me.Label12, Me.Line4})
        Me.Detail.Height = ResourceReader.ReadSingle(157960)
        Me.Detail.KeepTogether = ResourceReader.ReadInt32(157964) <> 0
        Me.Detail.Name = StringTable2.GetString(284577)
        Me.InitializeCoverFields()
        '
        'Shape1
        '
        Me.Shape1.Height = ResourceReader.ReadSingle(157968)
        Me.Shape1.Left = ResourceReader.ReadSingle(157972)
        Me.Shape1.LineStyle = CType(ResourceReader.ReadInt32(157976), DataDynamics.ActiveReports.LineStyle)
        Me.Shape1.Name = StringTable2.GetString(304803)
        Me.Shape1.RoundingRadius = ResourceReader.ReadSingle(157980)
        Me.Shape1.Top = ResourceReader.ReadSingle(157984)
        Me.Shape1.Width = ResourceReader.ReadSingle(157988)
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.FromArgb(ResourceReader.ReadInt32(157992), ResourceReader.ReadInt32(157996), ResourceReader.ReadInt32(158000))
        Me.Shape2.Height = ResourceReader.ReadSingle(158004)
        Me.Shape2.Left = ResourceReader.ReadSingle(158008)
        Me.Shape2.LineStyle = CType(ResourceReader.ReadInt32(158012), DataDynamics.ActiveReports.LineStyle)
        Me.Shape2.LineWeight = ResourceReader.ReadSingle(158016)
        Me.Shape2.Name = StringTable2.GetString(296416)
        Me.Shape2.RoundingRadius = ResourceReader.ReadSingle(158020)
        Me.Shape2.Top = ResourceReader.ReadSingle(158024)
        Me.Shape2.Width = ResourceReader.ReadSingle(158028)
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.Color.White
        Me.Shape3.Height = ResourceReader.ReadSingle(158032)
        Me.Shape3.Left = ResourceReader.ReadSingle(158036)
        Me.Shape3.LineStyle = CType(ResourceReader.ReadInt32(158040), DataDynamics.ActiveReports.LineStyle)
        Me.Shape3.LineWeight = ResourceReader.ReadSingle(158044)
        Me.Shape3.Name = StringTable2.GetString(284592)
        Me.Shape3.RoundingRadius = ResourceReader.ReadSingle(158048)
        Me.Shape3.Top = ResourceReader.ReadSingle(158052)
        Me.Shape3.Width = ResourceReader.ReadSingle(158056)
        '
        'Label1
        '
        Me.Label1.Height = ResourceReader.ReadSingle(158060)
        Me.Label1.HyperLink = TextHolder.Value
        Me.Label1.Left = ResourceReader.ReadSingle(158064)
        Me.Label1.Name = StringTable2.GetString(304816)
        Me.Label1.Style = StringTable2.GetString(304841)
        Me.Label1.Text = StringTable2.GetString(12928)
        Me.Label1.Top = ResourceReader.ReadSingle(158068)
        Me.Label1.Width = ResourceReader.ReadSingle(158072)
        '
        'Shape4
        '
        Me.Shape4.Height = ResourceReader.ReadSingle(158076)
        Me.Shape4.Left = ResourceReader.ReadSingle(158080)
        Me.Shape4.Name = StringTable2.GetString(305057)
        Me.Shape4.RoundingRadius = ResourceReader.ReadSingle(158084)
        Me.Shape4.Top = ResourceReader.ReadSingle(158088)
        Me.Shape4.Width = ResourceReader.ReadSingle(158092)
        '
        'Label2
        '
        Me.Label2.Height = ResourceReader.ReadSingle(158096)
        Me.Label2.HyperLink = TextHolder.Value
        Me.Label2.Left = ResourceReader.ReadSingle(158100)
        Me.Label2.Name = StringTable2.GetString(305070)
        Me.Label2.Style = StringTable2.GetString(304841)
        Me.Label2.Text = StringTable2.GetString(12928)
        Me.Label2.Top = ResourceReader.ReadSingle(158104)
        Me.Label2.Width = ResourceReader.ReadSingle(158108)
        '
        'Shape5
        '
        Me.Shape5.Height = ResourceReader.ReadSingle(158112)
        Me.Shape5.Left = ResourceReader.ReadSingle(158116)
        Me.Shape5.Name = StringTable2.GetString(305095)
        Me.Shape5.RoundingRadius = ResourceReader.ReadSingle(158120)
        Me.Shape5.Top = ResourceReader.ReadSingle(158124)
        Me.Shape5.Width = ResourceReader.ReadSingle(158128)
        '
        'Label3
        '
        Me.Label3.Height = ResourceReader.ReadSingle(158132)
        Me.Label3.HyperLink = TextHolder.Value
        Me.Label3.Left = ResourceReader.ReadSingle(158136)
        Me.Label3.Name = StringTable2.GetString(305108)
        Me.Label3.Style = StringTable2.GetString(304841)
        Me.Label3.Text = StringTable2.GetString(12928)
        Me.Label3.Top = ResourceReader.ReadSingle(158140)
        Me.Label3.Width = ResourceReader.ReadSingle(158144)
        '
        'Label4
        '
        Me.Label4.Height = ResourceReader.ReadSingle(158148)
        Me.Label4.HyperLink = TextHolder.Value
        Me.Label4.Left = ResourceReader.ReadSingle(158152)
        Me.Label4.Name = StringTable2.GetString(305133)
        Me.Label4.Style = StringTable2.GetString(304841)
        Me.Label4.Text = StringTable2.GetString(12928)
        Me.Label4.Top = ResourceReader.ReadSingle(158156)
        Me.Label4.Width = ResourceReader.ReadSingle(158160)
        '
        'Label5
        '
        Me.Label5.Height = ResourceReader.ReadSingle(158164)
        Me.Label5.HyperLink = TextHolder.Value
        Me.Label5.Left = ResourceReader.ReadSingle(158168)
        Me.Label5.Name = StringTable2.GetString(305158)
        Me.Label5.Style = StringTable2.GetString(304841)
        Me.Label5.Text = StringTable2.GetString(12928)
        Me.Label5.Top = ResourceReader.ReadSingle(158172)
        Me.Label5.Width = ResourceReader.ReadSingle(158176)
        '
        'Shape6
        '
        Me.Shape6.Height = ResourceReader.ReadSingle(158180)
        Me.Shape6.Left = ResourceReader.ReadSingle(158184)
        Me.Shape6.Name = StringTable2.GetString(305183)
        Me.Shape6.RoundingRadius = ResourceReader.ReadSingle(158188)
        Me.Shape6.Top = ResourceReader.ReadSingle(158192)
        Me.Shape6.Width = ResourceReader.ReadSingle(158196)
        '
        'Shape7
        '
        Me.Shape7.Height = ResourceReader.ReadSingle(158200)
        Me.Shape7.Left = ResourceReader.ReadSingle(158204)
        Me.Shape7.Name = StringTable2.GetString(305196)
        Me.Shape7.RoundingRadius = ResourceReader.ReadSingle(158208)
        Me.Shape7.Top = ResourceReader.ReadSingle(158212)
        Me.Shape7.Width = ResourceReader.ReadSingle(158216)
        '
        'Shape8
        '
        Me.Shape8.Height = ResourceReader.ReadSingle(158220)
        Me.Shape8.Left = ResourceReader.ReadSingle(158224)
        Me.Shape8.Name = StringTable2.GetString(305209)
        Me.Shape8.RoundingRadius = ResourceReader.ReadSingle(158228)
        Me.Shape8.Top = ResourceReader.ReadSingle(158232)
        Me.Shape8.Width = ResourceReader.ReadSingle(158236)
        '
        'TextBox1
        '
        Me.TextBox1.Height = ResourceReader.ReadSingle(158240)
        Me.TextBox1.Left = ResourceReader.ReadSingle(158244)
        Me.TextBox1.Name = StringTable2.GetString(305222)
        Me.TextBox1.Style = StringTable2.GetString(305263)
        Me.TextBox1.Text = StringTable2.GetString(305222)
        Me.TextBox1.Top = ResourceReader.ReadSingle(158248)
        Me.TextBox1.Width = ResourceReader.ReadSingle(158252)
        '
        'TextBox2
        '
        Me.TextBox2.Height = ResourceReader.ReadSingle(158256)
        Me.TextBox2.Left = ResourceReader.ReadSingle(158260)
        Me.TextBox2.Name = StringTable2.GetString(305529)
        Me.TextBox2.Style = StringTable2.GetString(297740)
        Me.TextBox2.Text = StringTable2.GetString(305560)
        Me.TextBox2.Top = ResourceReader.ReadSingle(158264)
        Me.TextBox2.Width = ResourceReader.ReadSingle(158268)
        '
        'Label6
        '
        Me.Label6.Height = ResourceReader.ReadSingle(158272)
        Me.Label6.HyperLink = TextHolder.Value
        Me.Label6.Left = ResourceReader.ReadSingle(158276)
        Me.Label6.Name = StringTable2.GetString(43497)
        Me.Label6.Style = StringTable2.GetString(305665)
        Me.Label6.Text = StringTable2.GetString(305851)
        Me.Label6.Top = ResourceReader.ReadSingle(158280)
        Me.Label6.Width = ResourceReader.ReadSingle(158284)
        '
        'TextBox3
        '
        Me.TextBox3.Height = ResourceReader.ReadSingle(158288)
        Me.TextBox3.Left = ResourceReader.ReadSingle(158292)
        Me.TextBox3.MultiLine = ResourceReader.ReadInt32(158296) <> 0
        Me.TextBox3.Name = StringTable2.GetString(305910)
        Me.TextBox3.Style = StringTable2.GetString(288526)
        Me.TextBox3.Text = StringTable2.GetString(305910)
        Me.TextBox3.Top = ResourceReader.ReadSingle(158300)
        Me.TextBox3.Width = ResourceReader.ReadSingle(158304)
        '
        'TextBox4
        '
        Me.TextBox4.Height = ResourceReader.ReadSingle(158308)
        Me.TextBox4.Left = ResourceReader.ReadSingle(158312)
        Me.TextBox4.Name = StringTable2.GetString(305937)
        Me.TextBox4.Style = StringTable2.GetString(305970)
        Me.TextBox4.Text = StringTable2.GetString(306144)
        Me.TextBox4.Top = ResourceReader.ReadSingle(158316)
        Me.TextBox4.Width = ResourceReader.ReadSingle(158320)
        '
        'Shape9
        '
        Me.Shape9.Height = ResourceReader.ReadSingle(158324)
        Me.Shape9.Left = ResourceReader.ReadSingle(158328)
        Me.Shape9.LineStyle = CType(ResourceReader.ReadInt32(158332), DataDynamics.ActiveReports.LineStyle)
        Me.Shape9.Name = StringTable2.GetString(306213)
        Me.Shape9.RoundingRadius = ResourceReader.ReadSingle(158336)
        Me.Shape9.Top = ResourceReader.ReadSingle(158340)
        Me.Shape9.Width = ResourceReader.ReadSingle(158344)
        '
        'Barcode1
        '
        Me.Barcode1.Font = New System.Drawing.Font(StringTable2.GetString(295511), ResourceReader.ReadSingle(158348))
        Me.Barcode1.Height = ResourceReader.ReadSingle(158352)
        Me.Barcode1.Left = ResourceReader.ReadSingle(158356)
        Me.Barcode1.Name = StringTable2.GetString(306228)
        Me.Barcode1.Style = CType(ResourceReader.ReadInt32(158360), DataDynamics.ActiveReports.BarCodeStyle)
        Me.Barcode1.Text = StringTable2.GetString(284605)
        Me.Barcode1.Top = ResourceReader.ReadSingle(158364)
        Me.Barcode1.Width = ResourceReader.ReadSingle(158368)
        '
        'TextBox5
        '
        Me.TextBox5.Height = ResourceReader.ReadSingle(158372)
        Me.TextBox5.Left = ResourceReader.ReadSingle(158376)
        Me.TextBox5.Name = StringTable2.GetString(306267)
        Me.TextBox5.Style = StringTable2.GetString(306304)
        Me.TextBox5.Text = StringTable2.GetString(306267)
        Me.TextBox5.Top = ResourceReader.ReadSingle(158380)
        Me.TextBox5.Width = ResourceReader.ReadSingle(158384)
        '
        'TextBox6
        '
        Me.TextBox6.Height = ResourceReader.ReadSingle(158388)
        Me.TextBox6.Left = ResourceReader.ReadSingle(158392)
        Me.TextBox6.Name = StringTable2.GetString(306566)
        Me.TextBox6.Style = StringTable2.GetString(306595)
        Me.TextBox6.Text = StringTable2.GetString(306897)
        Me.TextBox6.Top = ResourceReader.ReadSingle(158396)
        Me.TextBox6.Width = ResourceReader.ReadSingle(158400)
        '
        'Label7
        '
        Me.Label7.Height = ResourceReader.ReadSingle(158404)
        Me.Label7.HyperLink = TextHolder.Value
        Me.Label7.Left = ResourceReader.ReadSingle(158408)
        Me.Label7.Name = StringTable2.GetString(13042)
        Me.Label7.Style = StringTable2.GetString(306958)
        Me.Label7.Text = StringTable2.GetString(307184)
        Me.Label7.Top = ResourceReader.ReadSingle(158412)
        Me.Label7.Width = ResourceReader.ReadSingle(158416)
        '
        'TextBox7
        '
        Me.TextBox7.Height = ResourceReader.ReadSingle(158420)
        Me.TextBox7.Left = ResourceReader.ReadSingle(158424)
        Me.TextBox7.MultiLine = ResourceReader.ReadInt32(158428) <> 0
        Me.TextBox7.Name = StringTable2.GetString(307223)
        Me.TextBox7.Style = StringTable2.GetString(307256)
        Me.TextBox7.Text = StringTable2.GetString(307223)
        Me.TextBox7.Top = ResourceReader.ReadSingle(158432)
        Me.TextBox7.Width = ResourceReader.ReadSingle(158436)
        '
        'Label8
        '
        Me.Label8.Height = ResourceReader.ReadSingle(158440)
        Me.Label8.HyperLink = TextHolder.Value
        Me.Label8.Left = ResourceReader.ReadSingle(158444)
        Me.Label8.Name = StringTable2.GetString(12288)
        Me.Label8.Style = StringTable2.GetString(306958)
        Me.Label8.Text = StringTable2.GetString(307556)
        Me.Label8.Top = ResourceReader.ReadSingle(158448)
        Me.Label8.Width = ResourceReader.ReadSingle(158452)
        '
        'Label9
        '
        Me.Label9.Height = ResourceReader.ReadSingle(158456)
        Me.Label9.HyperLink = TextHolder.Value
        Me.Label9.Left = ResourceReader.ReadSingle(158460)
        Me.Label9.Name = StringTable2.GetString(47325)
        Me.Label9.Style = StringTable2.GetString(306958)
        Me.Label9.Text = StringTable2.GetString(108065)
        Me.Label9.Top = ResourceReader.ReadSingle(158464)
        Me.Label9.Width = ResourceReader.ReadSingle(158468)
        '
        'TextBox8
        '
        Me.TextBox8.Height = ResourceReader.ReadSingle(158472)
        Me.TextBox8.Left = ResourceReader.ReadSingle(158476)
        Me.TextBox8.MultiLine = ResourceReader.ReadInt32(158480) <> 0
        Me.TextBox8.Name = StringTable2.GetString(307579)
        Me.TextBox8.Style = StringTable2.GetString(307256)
        Me.TextBox8.Text = StringTable2.GetString(307579)
        Me.TextBox8.Top = ResourceReader.ReadSingle(158484)
        Me.TextBox8.Width = ResourceReader.ReadSingle(158488)
        '
        'Line1
        '
        Me.Line1.Height = ResourceReader.ReadSingle(158492)
        Me.Line1.Left = ResourceReader.ReadSingle(158496)
        Me.Line1.LineStyle = CType(ResourceReader.ReadInt32(158500), DataDynamics.ActiveReports.LineStyle)
        Me.Line1.LineWeight = ResourceReader.ReadSingle(158504)
        Me.Line1.Name = StringTable2.GetString(304572)
        Me.Line1.Top = ResourceReader.ReadSingle(158508)
        Me.Line1.Width = ResourceReader.ReadSingle(158512)
        Me.Line1.X1 = ResourceReader.ReadSingle(158516)
        Me.Line1.X2 = ResourceReader.ReadSingle(158520)
        Me.Line1.Y1 = ResourceReader.ReadSingle(158524)
        Me.Line1.Y2 = ResourceReader.ReadSingle(158528)
        '
        'Line2
        '
        Me.Line2.Height = ResourceReader.ReadSingle(158532)
        Me.Line2.Left = ResourceReader.ReadSingle(158536)
        Me.Line2.LineStyle = CType(ResourceReader.ReadInt32(158540), DataDynamics.ActiveReports.LineStyle)
        Me.Line2.LineWeight = ResourceReader.ReadSingle(158544)
        Me.Line2.Name = StringTable2.GetString(307616)
        Me.Line2.Top = ResourceReader.ReadSingle(158548)
        Me.Line2.Width = ResourceReader.ReadSingle(158552)
        Me.Line2.X1 = ResourceReader.ReadSingle(158556)
        Me.Line2.X2 = ResourceReader.ReadSingle(158560)
        Me.Line2.Y1 = ResourceReader.ReadSingle(158564)
        Me.Line2.Y2 = ResourceReader.ReadSingle(158568)
        '
        'Line3
        '
        Me.Line3.Height = ResourceReader.ReadSingle(158572)
        Me.Line3.Left = ResourceReader.ReadSingle(158576)
        Me.Line3.LineStyle = CType(ResourceReader.ReadInt32(158580), DataDynamics.ActiveReports.LineStyle)
        Me.Line3.LineWeight = ResourceReader.ReadSingle(158584)
        Me.Line3.Name = StringTable2.GetString(307629)
        Me.Line3.Top = ResourceReader.ReadSingle(158588)
        Me.Line3.Width = ResourceReader.ReadSingle(158592)
        Me.Line3.X1 = ResourceReader.ReadSingle(158596)
        Me.Line3.X2 = ResourceReader.ReadSingle(158600)
        Me.Line3.Y1 = ResourceReader.ReadSingle(158604)
        Me.Line3.Y2 = ResourceReader.ReadSingle(158608)
        '
        'Picture1
        '
        Me.Picture1.Height = ResourceReader.ReadSingle(158612)
        Me.Picture1.HyperLink = TextHolder.Value
        Me.Picture1.Left = ResourceReader.ReadSingle(158616)
        Me.Picture1.LineWeight = ResourceReader.ReadSingle(158620)
        Me.Picture1.Name = StringTable2.GetString(307683)
        Me.Picture1.SizeMode = CType(ResourceReader.ReadInt32(158624), DataDynamics.ActiveReports.SizeModes)
        Me.Picture1.Top = ResourceReader.ReadSingle(158628)
        Me.Picture1.Width = ResourceReader.ReadSingle(158632)
        '
        'Label10
        '
        Me.Label10.Height = ResourceReader.ReadSingle(158636)
        Me.Label10.HyperLink = TextHolder.Value
        Me.Label10.Left = ResourceReader.ReadSingle(158640)
        Me.Label10.Name = StringTable2.GetString(307704)
        Me.Label10.Style = StringTable2.GetString(307725)
        Me.Label10.Text = StringTable2.GetString(308007)
        Me.Label10.Top = ResourceReader.ReadSingle(158644)
        Me.Label10.Width = ResourceReader.ReadSingle(158648)
        '
        'Label11
        '
        Me.Label11.Height = ResourceReader.ReadSingle(158652)
        Me.Label11.HyperLink = TextHolder.Value
        Me.Label11.Left = ResourceReader.ReadSingle(158656)
        Me.Label11.Name = StringTable2.GetString(2429)
        Me.Label11.Style = StringTable2.GetString(305665)
        Me.Label11.Text = StringTable2.GetString(308040)
        Me.Label11.Top = ResourceReader.ReadSingle(158660)
        Me.Label11.Width = ResourceReader.ReadSingle(158664)
        '
        'TextBox9
        '
        Me.TextBox9.Height = ResourceReader.ReadSingle(158668)
        Me.TextBox9.Left = ResourceReader.ReadSingle(158672)
        Me.TextBox9.Name = StringTable2.GetString(13098)
        Me.TextBox9.Style = StringTable2.GetString(308093)
        Me.TextBox9.Text = StringTable2.GetString(13098)
        Me.TextBox9.Top = ResourceReader.ReadSingle(158676)
        Me.TextBox9.Width = ResourceReader.ReadSingle(158680)
        '
        'TextBox10
        '
        Me.TextBox10.CanGrow = ResourceReader.ReadInt32(158684) <> 0
        Me.TextBox10.Height = ResourceReader.ReadSingle(158688)
        Me.TextBox10.Left = ResourceReader.ReadSingle(158692)
        Me.TextBox10.Name = StringTable2.GetString(308355)
        Me.TextBox10.Style = StringTable2.GetString(308380)
        Me.TextBox10.Text = StringTable2.GetString(308355)
        Me.TextBox10.Top = ResourceReader.ReadSingle(158696)
        Me.TextBox10.Width = ResourceReader.ReadSingle(158700)
        '
        'Label12
        '
        Me.Label12.Height = ResourceReader.ReadSingle(158704)
        Me.Label12.HyperLink = TextHolder.Value
        Me.Label12.Left = ResourceReader.ReadSingle(158708)
        Me.Label12.Name = StringTable2.GetString(13294)
        Me.Label12.Style = StringTable2.GetString(308604)
        Me.Label12.Text = StringTable2.GetString(308828)
        Me.Label12.Top = ResourceReader.ReadSingle(158712)
        Me.Label12.Width = ResourceReader.ReadSingle(158716)
        '
        'Line4
        '
        Me.Line4.Height = ResourceReader.ReadSingle(158720)
        Me.Line4.Left = ResourceReader.ReadSingle(158724)
        Me.Line4.LineStyle = CType(ResourceReader.ReadInt32(158728), DataDynamics.ActiveReports.LineStyle)
        Me.Line4.LineWeight = ResourceReader.ReadSingle(158732)
        Me.Line4.Name = StringTable2.GetString(295444)
        Me.Line4.Top = ResourceReader.ReadSingle(158736)
        Me.Line4.Width = ResourceReader.ReadSingle(158740)
        Me.Line4.X1 = ResourceReader.ReadSingle(158744)
        Me.Line4.X2 = ResourceReader.ReadSingle(158748)
        Me.Line4.Y1 = ResourceReader.ReadSingle(158752)
        Me.Line4.Y2 = ResourceReader.ReadSingle(158756)
        '
        'PageFooter
        '
        Me.PageFooter.Height = ResourceReader.ReadSingle(158760)
        Me.PageFooter.Name = StringTable2.GetString(285213)
        '
        'arCoverPage
        '
        Me.MasterReport = ResourceReader.ReadInt32(158764) <> 0
        Me.PageSettings.PaperHeight = ResourceReader.ReadSingle(158768)
        Me.PageSettings.PaperWidth = ResourceReader.ReadSingle(158772)
        Me.PrintWidth = ResourceReader.ReadSingle(158776)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(StringTable2.GetString(285236), StringTable2.GetString(285502)))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(StringTable2.GetString(285515), StringTable2.GetString(285584), StringTable2.GetString(285502)))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(StringTable2.GetString(285601), StringTable2.GetString(285771), StringTable2.GetString(285502)))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(StringTable2.GetString(285788), StringTable2.GetString(285857), StringTable2.GetString(285502)))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
