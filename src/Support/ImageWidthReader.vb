Namespace Global.Support
Friend NotInheritable Class ImageWidthReader
    ''' <summary>
    ''' The image's width in pixels (Width).
    ''' </summary>
    Friend Shared Function Invoke(ByVal image As Image) As Integer
        Return image.Width
    End Function
End Class
End Namespace
