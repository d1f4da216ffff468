Namespace Global.Support
Friend NotInheritable Class DefaultAppearanceFontSetter
    ''' <summary>
    ''' Sets the font that every grid appearance uses by default.
    ''' </summary>
    Friend Shared Sub Create(ByVal font As Font)
        DevExpress.Utils.AppearanceObject.DefaultFont = font
    End Sub
End Class
End Namespace
