Namespace Global.Support
Friend NotInheritable Class StyledFontFactory
    ''' <summary>
    ''' The font in the given style.
    ''' </summary>
    Friend Shared Function Evaluate(ByVal font As Font, ByVal style As FontStyle) As Font
        Return New Font(font, style)
    End Function
End Class
End Namespace
