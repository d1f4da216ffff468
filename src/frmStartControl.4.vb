Partial Public Class frmStartControl
    Inherits Form

#Region "Shortcut Key "
    Private Sub OpenQuotation(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' An open detail window takes precedence over the main window. Only when neither is open
        ' is the main window attached to MDI and shown.
        If (MDI.Children.OfType(Of frmQuotationDetail)().Any()) Then
            ' The form name used as a value is the VB default instance, so repeated calls reuse
            ' one window rather than creating a new one.
            Dim obj As frmQuotationDetail = frmQuotationDetail
            MDI.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            obj = Nothing
        ElseIf (MDI.Children.OfType(Of frmQuotationMain)().Any()) Then
            Dim obj As frmQuotationMain = frmQuotationMain
            MDI.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            obj = Nothing
        Else
            Dim obj As frmQuotationMain = frmQuotationMain
            ' MdiParent is set before Show so the window opens inside MDI. Dock Fill then makes it
            ' cover the client area.
            obj.MdiParent = MDI
            obj.Dock = DockStyle.Fill
            obj.Show()
            ' Clearing the local only drops this reference; the window stays open.
            obj = Nothing
        End If
    End Sub

    Private Sub ShowQuotationDialog(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iResult As DialogResult
        ' ShowDialog blocks until the dialog is closed.
        iResult = frmQuotationDialog.ShowDialog()
    End Sub

    Private Sub OpenInvoice(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same precedence as quotations: detail first, then main, otherwise open main.
        If (MDI.Children.OfType(Of frmInvoiceDetail)().Any()) Then
            Dim obj As frmInvoiceDetail = frmInvoiceDetail
            MDI.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            obj = Nothing
        ElseIf (MDI.Children.OfType(Of frmInvoiceMain)().Any()) Then
            Dim obj As frmInvoiceMain = frmInvoiceMain
            MDI.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            obj = Nothing
        Else
            Dim obj As frmInvoiceMain = frmInvoiceMain
            obj.MdiParent = MDI
            obj.Dock = DockStyle.Fill
            obj.Show()
            obj = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same steps and precedence as OpenQuotation.
    ''' </summary>
    Private Sub OpenQuotationTab(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (MDI.Children.OfType(Of frmQuotationDetail)().Any()) Then
            Dim obj As frmQuotationDetail = frmQuotationDetail
            MDI.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            obj = Nothing
        ElseIf (MDI.Children.OfType(Of frmQuotationMain)().Any()) Then
            Dim obj As frmQuotationMain = frmQuotationMain
            MDI.sub_ClosePop_UP_Form_Ref(obj)
            obj.Dock = DockStyle.Fill
            obj = Nothing
        Else
            Dim obj As frmQuotationMain = frmQuotationMain
            obj.MdiParent = MDI
            obj.Dock = DockStyle.Fill
            obj.Show()
            obj = Nothing
        End If
    End Sub

    Private Sub ShowInvoiceDialog(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iResult As DialogResult
        iResult = frmInvoiceDialog.ShowDialog()

    End Sub

    Private Sub LayoutItemPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        resizeForms(Me, frmstartmenu)
        resizeMainControls(Me, tblStartMain)
    End Sub

#End Region
End Class
