Imports Support

Partial Public Class frmQuotationToInvoice

    ''' <summary>
    ''' The caption of the window's message boxes.
    ''' </summary>
    Private ReadOnly ConMessageCaption As String = StringTable2.GetString(3923)

    ''' <summary>
    ''' The search value that lists every client's quotations (no filter).
    ''' </summary>
    Private Const FRM_CONTROL_CLIENT_FIND_VALUE_CSD_VALUE As String = ""

    ''' <summary>
    ''' The font and the heading of the window's title label.
    ''' </summary>
    Private NotInheritable Class UdfSettings
        Friend Shared strSixthFont As String = SystemFonts.DefaultFont.FontFamily.Name
        Friend Shared intFifthFontSize As Single = SystemFonts.DefaultFont.Size
        Friend Shared intFifthFontCharSet As Integer = SystemFonts.DefaultFont.GdiCharSet
        Friend Shared strThirdHeadLine As String = ""
    End Class

    ''' <summary>
    ''' Whether a sales order is needed: the state of the order check box.
    ''' </summary>
    Private Function CheckEdit_IsSONeeded(ByVal isNeeded As Boolean) As Boolean
        grpOrderInfo.Enabled = isNeeded
        Return isNeeded
    End Function

    ''' <summary>
    ''' Empties the search box and the list.
    ''' </summary>
    Private Sub clear()
        txtSearch.Text = ""
        gridMaterielInfo.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Lets the window see its keys first, so Escape closes it (see HandleKeyShortcuts).
    ''' </summary>
    Private Sub setEscapeKey(ByVal form As Form)
        form.KeyPreview = True
    End Sub

    Private Sub removeEscapeKey(ByVal form As Form)
        form.KeyPreview = False
    End Sub

    ''' <summary>
    ''' Places the tool item's control at the location, kept inside the window's width.
    ''' </summary>
    Private Sub windowFormLocation(ByVal item As Object, ByVal location As Point, ByVal formSize As Size)
        Dim control As Control = TryCast(item, Control)
        If control Is Nothing Then Return
        control.Location = New Point(Math.Max(0, Math.Min(location.X, formSize.Width - control.Width)), location.Y)
    End Sub

    ''' <summary>
    ''' Clears the window's search and quantity fields.
    ''' </summary>
    Private Sub FindQuoToInv_ResetFormControlValues(ByVal form As Form)
        txtSearch.Text = ""
        txtQuantity.EditValue = ""
    End Sub

    ''' <summary>
    ''' Lists the quotations, filtered by the search text when one is given.
    ''' </summary>
    Private Sub FindClientWithCriteria(ByVal value As String, ByVal criteria As String)
        If value <> "" Then txtSearch.Text = value
        gridMaterielInfo.DataSource = BuildInvoiceTable(value <> "")
    End Sub
End Class
