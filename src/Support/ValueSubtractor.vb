Namespace Global.Support
Friend NotInheritable Class ValueSubtractor
    ''' <summary>
    ''' The first value less the second (a line amount less its discount).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object, ByVal less As Object) As Object
        Return value - less
    End Function
End Class
End Namespace
