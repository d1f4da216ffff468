Namespace Global.Support
Friend NotInheritable Class FontGetter
    ''' <summary>
    ''' The control's font.
    ''' </summary>
    Friend Shared Function Apply(ByVal control As Control) As Font
        Return control.Font
    End Function
End Class
End Namespace
