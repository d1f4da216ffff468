Namespace Global.Support
Friend NotInheritable Class WindowFontApplier
    ''' <summary>
    ''' Gives the window the font that WindowFontHolder holds.
    ''' </summary>
    Friend Shared Sub Apply(ByVal window As Form)
        window.Font = WindowFontHolder.Font
    End Sub
End Class
End Namespace
