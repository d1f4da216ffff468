Namespace Global.Support
Friend NotInheritable Class DefaultExtensionSetter
    ''' <summary>
    ''' Sets the extension the save dialog adds to a name typed without one.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal dialog As FileDialog, ByVal extension As String)
        dialog.DefaultExt = extension
    End Sub
End Class
End Namespace
