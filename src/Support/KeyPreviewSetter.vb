Namespace Global.Support
Friend NotInheritable Class KeyPreviewSetter
    ''' <summary>
    ''' Sets whether the window sees keys before its controls do (KeyPreview), so its own
    ''' KeyDown handler takes the shortcut keys.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form, ByVal value As Boolean)
        window.KeyPreview = value
    End Sub
End Class
End Namespace
