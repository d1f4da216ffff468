Namespace Global.Support
Friend NotInheritable Class WindowFontHolder
    ''' <summary>
    ''' Keeps the font that a window sets up for itself while it loads; callers share one font.
    ''' </summary>
    Friend Shared Font As Font

    Friend Shared Sub Invoke(ByVal value As Font)
        Font = value
    End Sub
End Class
End Namespace
