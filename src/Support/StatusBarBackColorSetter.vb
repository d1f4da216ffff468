Namespace Global.Support
Friend NotInheritable Class StatusBarBackColorSetter
    ''' <summary>
    ''' Gives the status bar the theme's back colour.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal bar As Control, ByVal color As Color)
        bar.BackColor = color
    End Sub
End Class
End Namespace
