Namespace Global.Support
Friend NotInheritable Class RibbonBackColorSetter
    ''' <summary>
    ''' Gives the ribbon the theme's back colour.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal ribbon As Control, ByVal color As Color)
        ribbon.BackColor = color
    End Sub
End Class
End Namespace
