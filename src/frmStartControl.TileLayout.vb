' Positions the start window's summary and tile panels and applies its form settings when the form
' loads. One Load handler makes this form the current document, places ItemPanelSum and ItemPanel1
' from the form's width and the SlidePanel geometry using integers read from
' Support.ResourceReader, refreshes the layout, then runs the daily, weekly and monthly sales
' exports. The other Load handler sets the font, caption buttons and border style from resource
' values and blanks the three sum labels.
Partial Class frmStartControl
    Inherits System.Windows.Forms.Form

    Private WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Private WithEvents ItemContainerMain As DevComponents.DotNetBar.ItemContainer
    Private WithEvents TileQuotation As DevComponents.DotNetBar.Metro.MetroTileItem
    Private WithEvents TileQuoToInv As DevComponents.DotNetBar.Metro.MetroTileItem
    Private WithEvents TileInvoice As DevComponents.DotNetBar.Metro.MetroTileItem
    Private WithEvents TileProduct As DevComponents.DotNetBar.Metro.MetroTileItem
    Private WithEvents TileEmployee As DevComponents.DotNetBar.Metro.MetroTileItem
    Private WithEvents TileCustomer As DevComponents.DotNetBar.Metro.MetroTileItem

    Private WithEvents ChartUpdateTimer As Timer

    Private WithEvents TileCashToInvoice As DevComponents.DotNetBar.Metro.MetroTileItem

    Private Sub LayoutStartPanels(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The panels are centred in this window.
        Support.ReportContext.ActiveDocument.Current = Me
        Dim panel As TableLayoutPanel = ItemPanelSum
        Dim location As Point = Nothing
        ' X is the spare width (form width minus ItemPanel1 width) divided with "\", so the result
        ' is truncated to a whole pixel; ItemPanelSum is placed using ItemPanel1's width, not its
        ' own.
        Support.PointSetter.Invoke(location, (Support.ControlWidthReader.Invoke(Support.ReportContext.ActiveDocument.Current) - Support.ControlWidthReader.Invoke(ItemPanel1)) \ Support.ResourceReader.ReadInt32(134248), Support.ControlTopReader.Invoke(SlidePanel1) - Support.ResourceReader.ReadInt32(134252))
        Support.ControlLocationSetter.Invoke(panel, location)
        Dim itemPanel As DevComponents.DotNetBar.ItemPanel = ItemPanel1
        ' The same Point is reused; ItemPanel1's vertical position depends only on SlidePanel2's
        ' height, not its top.
        Support.PointSetter.Invoke(location, (Support.ControlWidthReader.Invoke(Support.ReportContext.ActiveDocument.Current) - Support.ControlWidthReader.Invoke(ItemPanel1)) \ Support.ResourceReader.ReadInt32(134256) + Support.ResourceReader.ReadInt32(134260), Support.ControlHeightReader.Invoke(SlidePanel2) \ Support.ResourceReader.ReadInt32(134264) + Support.ControlHeightReader.Invoke(SlidePanel2) - Support.ResourceReader.ReadInt32(134268))
        Support.ControlLocationSetter.Invoke(itemPanel, location)
        ' Refresh only after both locations are set.
        Support.PanelLayoutRefresher.Execute(Me, e)
        ExportDailySales()
        ExportWeeklySales()
        ExportMonthlySales()
    End Sub

    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs)
        Support.ObjectDisposer.Invoke(Me)
        Support.FormRefresher.Invoke(Me)
    End Sub

    Private Sub ApplyFormSettings(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Name, size, style, unit and character set for the window font all come from resources.
        Support.WindowFontHolder.Invoke(Support.CharSetFontFactory.Invoke(Support.StringTable2.GetString(538), Support.ResourceReader.ReadSingle(134272), CType(Support.ResourceReader.ReadInt32(134276), FontStyle), CType(Support.ResourceReader.ReadInt32(134280), GraphicsUnit), CByte(Support.ResourceReader.ReadInt32(134284))))
        ' Each caption button is enabled only when its stored integer is nonzero.
        Support.ControlBoxSetter.Invoke(Me, Support.ResourceReader.ReadInt32(134288) <> 0)
        Support.MaximizeBoxSetter.Invoke(Me, Support.ResourceReader.ReadInt32(134292) <> 0)
        Support.MinimizeBoxSetter.Invoke(Me, Support.ResourceReader.ReadInt32(134296) <> 0)
        Support.FormBorderStyleSetter.Invoke(Me, CType(Support.ResourceReader.ReadInt32(134300), FormBorderStyle))
        ' Sum labels start empty until filled.
        Support.ControlTextSetter.Invoke(LblSumCash, "")
        Support.ControlTextSetter.Invoke(LblSumInvoice, "")
        Support.ControlTextSetter.Invoke(LblSumQuotation, "")
    End Sub
End Class
