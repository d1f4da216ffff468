Namespace Global.Support
Friend NotInheritable Class VisibleStateReader
    ''' <summary>
    ''' Whether the bar shows.
    ''' </summary>
    Friend Shared Function Invoke(ByVal bar As Control) As Boolean
        Return bar.Visible
    End Function
End Class
End Namespace
