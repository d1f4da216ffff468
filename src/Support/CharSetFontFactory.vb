Namespace Global.Support
Friend NotInheritable Class CharSetFontFactory
    ''' <summary>
    ''' A new font of the given family, size, style, unit and character set.
    ''' </summary>
    Friend Shared Function Invoke(ByVal familyName As String, ByVal emSize As Single, ByVal style As FontStyle, ByVal unit As GraphicsUnit, ByVal gdiCharSet As Byte) As Font
        Return New Font(familyName, emSize, style, unit, gdiCharSet)
    End Function
End Class
End Namespace
