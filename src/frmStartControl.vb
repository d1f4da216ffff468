Partial Public Class frmStartControl
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.slidePanel1 = New DevComponents.DotNetBar.Controls.SlidePanel()
        Me.itemPanel1 = New DevComponents.DotNetBar.ItemPanel()
        Me.itemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.tileSales = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.tilePurchases = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.tileStockManagement = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.tileConfiguration = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.tileReports = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.tileHelp = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.tileAbout = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.TileCustomer = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.TileEmployee = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.TileProduct = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.TileInvoice = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.TileQuotation = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.TileQuoToInv = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.TileCashToInvoice = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.slidePanel2 = New DevComponents.DotNetBar.Controls.SlidePanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.LblCaption = New System.Windows.Forms.Label()
        Me.Pic = New System.Windows.Forms.PictureBox()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.LblCaption3 = New System.Windows.Forms.Label()
        Me.PicClose = New System.Windows.Forms.PictureBox()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.LblCaption1 = New System.Windows.Forms.Label()
        Me.PicMaximize = New System.Windows.Forms.PictureBox()
        Me.slidePanel1.SuspendLayout()
        Me.slidePanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.PicClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.PicMaximize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'slidePanel1
        '
        Me.slidePanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.slidePanel1.Controls.Add(Me.itemPanel1)
        Me.slidePanel1.Location = New System.Drawing.Point(156, 67)
        Me.slidePanel1.Name = "slidePanel1"
        Me.slidePanel1.Size = New System.Drawing.Size(881, 501)
        Me.slidePanel1.TabIndex = 0
        Me.slidePanel1.Text = "slidePanel1"
        Me.slidePanel1.Visible = True
        '
        'itemPanel1
        '
        Me.itemPanel1.AutoScroll = True
        Me.itemPanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.itemPanel1.ContainerControlProcessDialogKey = True
        Me.itemPanel1.DragDropSupport = True
        Me.itemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemContainer1})
        Me.itemPanel1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.itemPanel1.Location = New System.Drawing.Point(0, 0)
        Me.itemPanel1.Name = "itemPanel1"
        Me.itemPanel1.ReserveLeftSpace = False
        Me.itemPanel1.Size = New System.Drawing.Size(760, 452)
        Me.itemPanel1.TabIndex = 0
        Me.itemPanel1.Text = "itemPanel1"
        '
        'itemContainer1
        '
        Me.itemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.itemContainer1.ItemSpacing = 8
        Me.itemContainer1.MinimumSize = New System.Drawing.Size(0, 0)
        Me.itemContainer1.MultiLine = True
        Me.itemContainer1.Name = "itemContainer1"
        Me.itemContainer1.ResizeItemsToFit = False
        Me.itemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tileSales, Me.tilePurchases, Me.tileStockManagement, Me.tileConfiguration, Me.tileReports, Me.tileHelp, Me.tileAbout})
        Me.itemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TileCustomer, Me.TileEmployee, Me.TileProduct, Me.TileInvoice, Me.TileQuotation, Me.TileQuoToInv, Me.TileCashToInvoice})
        Me.itemContainer1.TitleMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.itemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'tileSales
        '
        Me.tileSales.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileSales.Name = "tileSales"
        Me.tileSales.SymbolColor = System.Drawing.Color.Empty
        Me.tileSales.Text = "SALES"
        Me.tileSales.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Cyan
        Me.tileSales.TileSize = New System.Drawing.Size(142, 159)
        Me.tileSales.TileStyle.BackColor = System.Drawing.Color.DarkCyan
        Me.tileSales.TileStyle.BackColor2 = System.Drawing.Color.DarkCyan
        Me.tileSales.TileStyle.BackColorGradientAngle = 45
        Me.tileSales.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tileSales.TileStyle.PaddingBottom = 4
        Me.tileSales.TileStyle.PaddingLeft = 4
        Me.tileSales.TileStyle.PaddingRight = 4
        Me.tileSales.TileStyle.PaddingTop = 4
        Me.tileSales.TileStyle.TextColor = System.Drawing.Color.White
        Me.tileSales.TitleText = ""
        '
        'tilePurchases
        '
        Me.tilePurchases.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tilePurchases.Name = "tilePurchases"
        Me.tilePurchases.SymbolColor = System.Drawing.Color.Empty
        Me.tilePurchases.Text = "PURCHASES"
        Me.tilePurchases.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Lime
        Me.tilePurchases.TileSize = New System.Drawing.Size(142, 159)
        Me.tilePurchases.TileStyle.BackColorGradientAngle = 45
        Me.tilePurchases.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tilePurchases.TileStyle.PaddingBottom = 4
        Me.tilePurchases.TileStyle.PaddingLeft = 4
        Me.tilePurchases.TileStyle.PaddingRight = 4
        Me.tilePurchases.TileStyle.PaddingTop = 4
        Me.tilePurchases.TileStyle.TextColor = System.Drawing.Color.White
        Me.tilePurchases.TitleText = ""
        '
        'tileStockManagement
        '
        Me.tileStockManagement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileStockManagement.Name = "tileStockManagement"
        Me.tileStockManagement.SymbolColor = System.Drawing.Color.Empty
        Me.tileStockManagement.Text = "STOCK MGT"
        Me.tileStockManagement.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.tileStockManagement.TileSize = New System.Drawing.Size(142, 159)
        Me.tileStockManagement.TileStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.tileStockManagement.TileStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.tileStockManagement.TileStyle.BackColorGradientAngle = 45
        Me.tileStockManagement.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tileStockManagement.TileStyle.PaddingBottom = 4
        Me.tileStockManagement.TileStyle.PaddingLeft = 4
        Me.tileStockManagement.TileStyle.PaddingRight = 4
        Me.tileStockManagement.TileStyle.PaddingTop = 4
        Me.tileStockManagement.TileStyle.TextColor = System.Drawing.Color.White
        Me.tileStockManagement.TitleText = ""
        '
        'tileConfiguration
        '
        Me.tileConfiguration.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileConfiguration.Name = "tileConfiguration"
        Me.tileConfiguration.SymbolColor = System.Drawing.Color.Empty
        Me.tileConfiguration.Text = "CONFIGURATION"
        Me.tileConfiguration.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.tileConfiguration.TileSize = New System.Drawing.Size(142, 159)
        Me.tileConfiguration.TileStyle.BackColor = System.Drawing.Color.SeaGreen
        Me.tileConfiguration.TileStyle.BackColor2 = System.Drawing.Color.SeaGreen
        Me.tileConfiguration.TileStyle.BackColorGradientAngle = 45
        Me.tileConfiguration.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tileConfiguration.TileStyle.PaddingBottom = 4
        Me.tileConfiguration.TileStyle.PaddingLeft = 4
        Me.tileConfiguration.TileStyle.PaddingRight = 4
        Me.tileConfiguration.TileStyle.PaddingTop = 4
        Me.tileConfiguration.TileStyle.TextColor = System.Drawing.Color.White
        Me.tileConfiguration.TitleText = ""
        '
        'tileReports
        '
        Me.tileReports.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileReports.ImageIndent = New System.Drawing.Point(10, 0)
        Me.tileReports.ImageTextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileReports.Name = "tileReports"
        Me.tileReports.SymbolColor = System.Drawing.Color.Empty
        Me.tileReports.Text = "REPORTS"
        Me.tileReports.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.tileReports.TileSize = New System.Drawing.Size(142, 159)
        Me.tileReports.TileStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tileReports.TileStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tileReports.TileStyle.BackColorGradientAngle = 45
        Me.tileReports.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tileReports.TileStyle.PaddingBottom = 4
        Me.tileReports.TileStyle.PaddingLeft = 4
        Me.tileReports.TileStyle.PaddingRight = 4
        Me.tileReports.TileStyle.PaddingTop = 4
        Me.tileReports.TileStyle.TextColor = System.Drawing.Color.White
        Me.tileReports.TitleText = ""
        '
        'tileHelp
        '
        Me.tileHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileHelp.ImageIndent = New System.Drawing.Point(10, 0)
        Me.tileHelp.ImageTextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileHelp.Name = "tileHelp"
        Me.tileHelp.SymbolColor = System.Drawing.Color.Empty
        Me.tileHelp.Text = "HELP"
        Me.tileHelp.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.tileHelp.TileSize = New System.Drawing.Size(142, 159)
        Me.tileHelp.TileStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.tileHelp.TileStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.tileHelp.TileStyle.BackColorGradientAngle = 45
        Me.tileHelp.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tileHelp.TileStyle.PaddingBottom = 4
        Me.tileHelp.TileStyle.PaddingLeft = 4
        Me.tileHelp.TileStyle.PaddingRight = 4
        Me.tileHelp.TileStyle.PaddingTop = 4
        Me.tileHelp.TileStyle.TextColor = System.Drawing.Color.White
        Me.tileHelp.TitleText = ""
        '
        'tileAbout
        '
        Me.tileAbout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileAbout.ImageIndent = New System.Drawing.Point(10, 0)
        Me.tileAbout.ImageTextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileAbout.Name = "tileAbout"
        Me.tileAbout.SymbolColor = System.Drawing.Color.Empty
        Me.tileAbout.Text = "ABOUT"
        Me.tileAbout.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.tileAbout.TileSize = New System.Drawing.Size(142, 159)
        Me.tileAbout.TileStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.tileAbout.TileStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.tileAbout.TileStyle.BackColorGradientAngle = 45
        Me.tileAbout.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tileAbout.TileStyle.PaddingBottom = 4
        Me.tileAbout.TileStyle.PaddingLeft = 4
        Me.tileAbout.TileStyle.PaddingRight = 4
        Me.tileAbout.TileStyle.PaddingTop = 4
        Me.tileAbout.TileStyle.TextColor = System.Drawing.Color.White
        Me.tileAbout.TitleText = ""
        '
        'TileCustomer
        '
        Me.TileCustomer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TileCustomer.Name = "TileCustomer"
        Me.TileCustomer.Text = "CUSTOMER"
        Me.TileCustomer.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.TileCustomer.TileSize = New System.Drawing.Size(142, 159)
        Me.TileCustomer.TileStyle.TextColor = System.Drawing.Color.White
        '
        'TileEmployee
        '
        Me.TileEmployee.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TileEmployee.Name = "TileEmployee"
        Me.TileEmployee.Text = "EMPLOYEE"
        Me.TileEmployee.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.TileEmployee.TileSize = New System.Drawing.Size(142, 159)
        Me.TileEmployee.TileStyle.TextColor = System.Drawing.Color.White
        '
        'TileProduct
        '
        Me.TileProduct.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TileProduct.Name = "TileProduct"
        Me.TileProduct.Text = "PRODUCT"
        Me.TileProduct.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.TileProduct.TileSize = New System.Drawing.Size(142, 159)
        Me.TileProduct.TileStyle.TextColor = System.Drawing.Color.White
        '
        'TileInvoice
        '
        Me.TileInvoice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TileInvoice.Name = "TileInvoice"
        Me.TileInvoice.Text = "INVOICE"
        Me.TileInvoice.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.TileInvoice.TileSize = New System.Drawing.Size(142, 159)
        Me.TileInvoice.TileStyle.TextColor = System.Drawing.Color.White
        '
        'TileQuotation
        '
        Me.TileQuotation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TileQuotation.Name = "TileQuotation"
        Me.TileQuotation.Text = "QUOTATION"
        Me.TileQuotation.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.TileQuotation.TileSize = New System.Drawing.Size(142, 159)
        Me.TileQuotation.TileStyle.TextColor = System.Drawing.Color.White
        '
        'TileQuoToInv
        '
        Me.TileQuoToInv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TileQuoToInv.Name = "TileQuoToInv"
        Me.TileQuoToInv.Text = "QUOTATION TO INVOICE"
        Me.TileQuoToInv.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.TileQuoToInv.TileSize = New System.Drawing.Size(142, 159)
        Me.TileQuoToInv.TileStyle.TextColor = System.Drawing.Color.White
        '
        'TileCashToInvoice
        '
        Me.TileCashToInvoice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TileCashToInvoice.Name = "TileCashToInvoice"
        Me.TileCashToInvoice.Text = "CASH TO INVOICE"
        Me.TileCashToInvoice.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.TileCashToInvoice.TileSize = New System.Drawing.Size(142, 159)
        Me.TileCashToInvoice.TileStyle.TextColor = System.Drawing.Color.White
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'slidePanel2
        '
        Me.slidePanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.slidePanel2.Controls.Add(Me.TableLayoutPanel1)
        Me.slidePanel2.Location = New System.Drawing.Point(0, 0)
        Me.slidePanel2.Name = "slidePanel2"
        Me.slidePanel2.Size = New System.Drawing.Size(1039, 67)
        Me.slidePanel2.TabIndex = 1
        Me.slidePanel2.Text = "slidePanel2"
        Me.slidePanel2.Visible = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelEx1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelEx2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelEx3, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1039, 67)
        Me.TableLayoutPanel1.TabIndex = 37
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.LblCaption)
        Me.PanelEx1.Controls.Add(Me.Pic)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.ShowFocusRectangle = True
        Me.PanelEx1.Size = New System.Drawing.Size(345, 65)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.DodgerBlue
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'LblCaption
        '
        Me.LblCaption.AutoSize = True
        Me.LblCaption.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCaption.ForeColor = System.Drawing.Color.Transparent
        Me.LblCaption.Location = New System.Drawing.Point(98, 19)
        Me.LblCaption.Name = "LblCaption"
        Me.LblCaption.Size = New System.Drawing.Size(0, 25)
        Me.LblCaption.TabIndex = 25
        Me.LblCaption.Text = "LblCaption"
        '
        'Pic
        '
        Me.Pic.Location = New System.Drawing.Point(63, 7)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(31, 21)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic.TabIndex = 24
        Me.Pic.TabStop = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.LblCaption3)
        Me.PanelEx2.Controls.Add(Me.PicClose)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(690, 1)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.ShowFocusRectangle = True
        Me.PanelEx2.Size = New System.Drawing.Size(348, 65)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.Crimson
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'LblCaption3
        '
        Me.LblCaption3.AutoSize = True
        Me.LblCaption3.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCaption3.ForeColor = System.Drawing.Color.White
        Me.LblCaption3.Location = New System.Drawing.Point(133, 20)
        Me.LblCaption3.Name = "LblCaption3"
        Me.LblCaption3.Size = New System.Drawing.Size(0, 25)
        Me.LblCaption3.TabIndex = 27
        Me.LblCaption3.Text = "LblCaption3"
        '
        'PicClose
        '
        Me.PicClose.Location = New System.Drawing.Point(98, 8)
        Me.PicClose.Name = "PicClose"
        Me.PicClose.Size = New System.Drawing.Size(31, 21)
        Me.PicClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicClose.TabIndex = 26
        Me.PicClose.TabStop = False
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.LblCaption1)
        Me.PanelEx3.Controls.Add(Me.PicMaximize)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Location = New System.Drawing.Point(348, 1)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.ShowFocusRectangle = True
        Me.PanelEx3.Size = New System.Drawing.Size(340, 65)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.SteelBlue
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 25
        '
        'LblCaption1
        '
        Me.LblCaption1.AutoSize = True
        Me.LblCaption1.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCaption1.ForeColor = System.Drawing.Color.Transparent
        Me.LblCaption1.Location = New System.Drawing.Point(98, 19)
        Me.LblCaption1.Name = "LblCaption1"
        Me.LblCaption1.Size = New System.Drawing.Size(0, 25)
        Me.LblCaption1.TabIndex = 23
        Me.LblCaption1.Text = "LblCaption1"
        '
        'PicMaximize
        '
        Me.PicMaximize.Location = New System.Drawing.Point(63, 7)
        Me.PicMaximize.Name = "PicMaximize"
        Me.PicMaximize.Size = New System.Drawing.Size(31, 21)
        Me.PicMaximize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicMaximize.TabIndex = 22
        Me.PicMaximize.TabStop = False
        '
        'frmStartControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1039, 568)
        Me.Controls.Add(Me.slidePanel2)
        Me.Controls.Add(Me.slidePanel1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmStartControl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmStartControl"
        Me.slidePanel1.ResumeLayout(False)
        Me.slidePanel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.PicClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.PicMaximize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

        ' The other pieces name the sum panel and its three figures once more; those names refer
        ' to the same instances: cash and the daily sales in the first panel, quotations and the
        ' weekly sales in the second, invoices and the monthly sales in the third.
        Me.itemPanelSum = Me.TableLayoutPanel1
        Me.lblSumCash = Me.LblCaption
        Me.lblDailySales = Me.LblCaption
        Me.lblSumQuotation = Me.LblCaption1
        Me.lblWeeklySales = Me.LblCaption1
        Me.lblSumInvoice = Me.LblCaption3
        Me.lblMonthlySales = Me.LblCaption3
    End Sub
End Class
