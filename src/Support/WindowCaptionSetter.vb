Namespace Global.Support
Friend NotInheritable Class WindowCaptionSetter
    ''' <summary>
    ''' Sets the window's caption (Text).
    ''' </summary>
    Friend Shared Sub Attach(ByVal window As Form, ByVal caption As String)
        window.Text = caption
    End Sub
End Class
End Namespace
