''' <summary>
''' The keyboard shortcuts that the open windows have registered, by window; a window's entries go
''' when it closes.
''' </summary>
Friend NotInheritable Class cls_ShortcutsList
    Private Shared ReadOnly _shortcuts As New Dictionary(Of Form, List(Of Keys))

    Friend Shared Sub RemoveShortcuts(ByVal frm As Form)
        _shortcuts.Remove(frm)
    End Sub
End Class
