Namespace Global.Support
Friend NotInheritable Class ImageHeightReader
    ''' <summary>
    ''' The image's height in pixels (Height).
    ''' </summary>
    Friend Shared Function Invoke(ByVal image As Image) As Integer
        Return image.Height
    End Function
End Class
End Namespace
