Namespace Global.Support
Friend NotInheritable Class FernHolder
    ''' <summary>
    ''' Gives the window the font that FuelHolder holds.
    ''' </summary>
    Friend Shared Sub Apply(ByVal window As Form)
        window.Font = FuelHolder.Font
    End Sub
End Class
End Namespace
