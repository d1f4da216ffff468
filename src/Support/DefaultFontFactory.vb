Namespace Global.Support
Friend NotInheritable Class DefaultFontFactory
    ''' <summary>
    ''' The default font of Windows Forms controls.
    ''' </summary>
    Friend Shared Function Create() As Font
        Return Control.DefaultFont
    End Function
End Class
End Namespace
