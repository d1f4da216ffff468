Namespace Global.Support
Friend NotInheritable Class FileDialogFilterIndexSetter
    ''' <summary>
    ''' Selects which of the file dialog's file types shows first (counted from 1).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal dialog As FileDialog, ByVal index As Integer)
        dialog.FilterIndex = index
    End Sub
End Class
End Namespace
