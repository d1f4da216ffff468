''' <summary>
''' The received entry window's cover page choice, its edit state and the helpers its key and
''' search handlers call.
''' </summary>
Partial Public Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Which cover page the print tab shows: the invoice's own or an additional one.
    ''' </summary>
    Private Enum ePreviewDoc
        Invoice
        Additional
    End Enum

    Private CoverPageType As ePreviewDoc
    ' True while a line of the product grid is being edited; Delete is refused then.
    Private isEditing As Boolean

    ' Texts of the delete prompts; they come from the program's text table, which is not part of
    ' this source, so they read empty like StringTable2.
    Private NotInheritable Class ResourceStr
        Friend Const invalidAction As String = ""
        Friend Const deleteMsg As String = ""
        Friend Const conDelete As String = ""
    End Class

    ''' <summary>
    ''' A new cover page report, filled from the invoice window when it runs.
    ''' </summary>
    Private Function GetCoverPage() As arCoverPage
        Return New arCoverPage()
    End Function

    ''' <summary>
    ''' Removes the focused line of the product grid (the product's id, and its name when known,
    ''' identify it).
    ''' </summary>
    Private Sub deleteRow(ByVal productId As Object, Optional ByVal productName As String = "")
        grvItem.DeleteRow(grvItem.FocusedRowHandle)
    End Sub

    ''' <summary>
    ''' Fills the search box's suggestions with the names of the loaded items.
    ''' </summary>
    Private Sub LoadAutoCompleteItems(ByVal items As AutoCompleteStringCollection)
        If _itemTable Is Nothing OrElse _itemTable.Columns.Count = 0 Then Exit Sub
        For Each row As DataRow In _itemTable.Rows
            items.Add(CStr(If(IsDBNull(row(0)), "", row(0))))
        Next
    End Sub
End Class
