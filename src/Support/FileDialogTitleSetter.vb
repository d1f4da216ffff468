Namespace Global.Support
Friend NotInheritable Class FileDialogTitleSetter
    ''' <summary>
    ''' Sets the file dialog's title.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal dialog As FileDialog, ByVal title As String)
        dialog.Title = title
    End Sub
End Class
End Namespace
