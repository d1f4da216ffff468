' Opens the main window's child forms from the start screen's tiles and keeps the start screen
' sized to the main window. The quotation and invoice routines share one order: an open detail
' form is handed to frmMain.sub_ClosePop_UP_Form_Ref first, then an open main form, and only when
' neither is open is a new main form parented to frmMain and shown. Two tiles instead show a modal
' dialog and dispose it once it returns. Every routine works on the forms' default instances
' rather than new objects.
Partial Public Class frmStartControl
    Inherits Form

#Region "Shortcut Key "
    Private Sub OpenQuotation(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileQuotation.Click

        ' The detail form is checked before the main form, so an open quotation detail is taken
        ' back up rather than a list opened beside it.
        If (frmMain.MdiChildren.OfType(Of frmQuotationDetail)().Any()) Then
            Dim obj As frmQuotationDetail = frmQuotationDetail
            frmMain.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            ' This clears only the local variable; the default instance itself stays alive.
            obj = Nothing
        ElseIf (frmMain.MdiChildren.OfType(Of frmQuotationMain)().Any()) Then
            Dim obj As frmQuotationMain = frmQuotationMain
            frmMain.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            obj = Nothing
        Else
            Dim obj As frmQuotationMain = frmQuotationMain
            obj.MdiParent = frmMain
            obj.Dock = DockStyle.Fill
            obj.Show()
            obj = Nothing
        End If
    End Sub

    Private Sub ShowQuotationDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileQuoToInv.Click
        Dim iResult As DialogResult
        ' ShowDialog blocks until the dialog is closed; the dialog is disposed once it has returned,
        ' not inside its own click (under Mono that can leave ShowDialog waiting).
        iResult = frmQuotationToInvoice.ShowDialog()
        frmQuotationToInvoice.Dispose()
    End Sub

    Private Sub OpenInvoice(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The invoice forms follow the same detail-then-main-then-new order as the quotation tile.
        If (frmMain.MdiChildren.OfType(Of frmInvoiceDetail)().Any()) Then
            Dim obj As frmInvoiceDetail = frmInvoiceDetail
            frmMain.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            obj = Nothing
        ElseIf (frmMain.MdiChildren.OfType(Of frmInvoiceMain)().Any()) Then
            Dim obj As frmInvoiceMain = frmInvoiceMain
            frmMain.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            obj = Nothing
        Else
            Dim obj As frmInvoiceMain = frmInvoiceMain
            obj.MdiParent = frmMain
            obj.Dock = DockStyle.Fill
            obj.Show()
            obj = Nothing
        End If
    End Sub

    ''' <summary>
    ''' These steps match OpenQuotation one for one, so a change to either should be made in both.
    ''' </summary>
    Private Sub OpenQuotationTab(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (frmMain.MdiChildren.OfType(Of frmQuotationDetail)().Any()) Then
            Dim obj As frmQuotationDetail = frmQuotationDetail
            frmMain.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            obj = Nothing
        ElseIf (frmMain.MdiChildren.OfType(Of frmQuotationMain)().Any()) Then
            Dim obj As frmQuotationMain = frmQuotationMain
            frmMain.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            obj = Nothing
        Else
            Dim obj As frmQuotationMain = frmQuotationMain
            obj.MdiParent = frmMain
            obj.Dock = DockStyle.Fill
            obj.Show()
            obj = Nothing
        End If
    End Sub

    Private Sub ShowInvoiceDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileCashToInvoice.Click
        Dim iResult As DialogResult
        iResult = frmCashToInvoice.ShowDialog()
        ' Once disposed, the next reference to frmCashToInvoice yields a fresh default instance,
        ' so each click starts from a newly built dialog.
        frmCashToInvoice.Dispose()

    End Sub

    Private Sub LayoutItemPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Order matters: the start form must take frmMain's client size before the table reads it.
        ' With a 1024x700 main client area, the form becomes 1024x700 and the table then 1024
        ' wide; reversed, the table would keep the old width.
        resizeForms(Me, frmMain)
        resizeMainControls(Me, TableLayoutPanel1)
    End Sub

    ''' <summary>
    ''' The window takes the size of the main window's client area.
    ''' </summary>
    Private Sub resizeForms(ByVal window As Form, ByVal mainWindow As Form)
        window.ClientSize = mainWindow.ClientSize
    End Sub

    ''' <summary>
    ''' The window's top table spans the window's width.
    ''' </summary>
    Private Sub resizeMainControls(ByVal owner As Form, ByVal table As Control)
        table.Width = owner.ClientSize.Width
    End Sub

    ''' <summary>
    ''' The stock tile opens the stock window inside the main window, as the quotation tile does.
    ''' </summary>
    Private Sub OpenStock(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tileStockManagement.Click
        ' Unlike the quotation tile, no open child is checked for; each click parents and shows
        ' the default instance again.
        Dim obj As frmStockMain = frmStockMain
        obj.MdiParent = frmMain
        obj.Dock = DockStyle.Fill
        obj.Show()
    End Sub

#End Region
End Class
