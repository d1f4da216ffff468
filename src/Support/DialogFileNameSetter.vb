Namespace Global.Support
Friend NotInheritable Class DialogFileNameSetter
    ''' <summary>
    ''' Sets the file name the file dialog starts with.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal dialog As FileDialog, ByVal fileName As String)
        dialog.FileName = fileName
    End Sub
End Class
End Namespace
