<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartControl
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SlidePanel1 As DevComponents.DotNetBar.Controls.SlidePanel
    Friend WithEvents SlidePanel2 As DevComponents.DotNetBar.Controls.SlidePanel
    Friend WithEvents itemPanelSum As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblSumQuotation As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblSumInvoice As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblSumCash As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents itemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents tileSales As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents tilePurchases As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents tileStockManagement As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents tileConfiguration As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents tileReports As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents tileHelp As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents tileAbout As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCaption As System.Windows.Forms.Label
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents LblCaption3 As System.Windows.Forms.Label
    Friend WithEvents PicClose As System.Windows.Forms.PictureBox
    Friend WithEvents LblCaption1 As System.Windows.Forms.Label
    Friend WithEvents PicMaximize As System.Windows.Forms.PictureBox
    Friend WithEvents lblDailySales As System.Windows.Forms.Label
    Friend WithEvents lblWeeklySales As System.Windows.Forms.Label
    Friend WithEvents lblMonthlySales As System.Windows.Forms.Label
End Class
