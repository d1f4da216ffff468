Namespace Global.Support
''' <summary>
''' Joins an array of texts into one. The five other methods only forward to Invoke.
''' </summary>
Friend NotInheritable Class SharedHolder031
    ''' <summary>
    ''' All parts joined in order, with no separator.
    ''' </summary>
    Friend Shared Function Invoke(ByVal parts As String()) As String
        ' Nothing elements count as empty, so {"A", Nothing, "B"} gives "AB" and an empty array
        ' gives "". A Nothing array itself throws ArgumentNullException.
        Return String.Concat(parts)
    End Function

    Friend Shared Function Apply(ByVal parts As String()) As String
        Return Invoke(parts)
    End Function

    Friend Shared Function [Call](ByVal parts As String()) As String
        Return Invoke(parts)
    End Function

    Friend Shared Function Execute(ByVal parts As String()) As String
        Return Invoke(parts)
    End Function

    Friend Shared Function InvokeStatic(ByVal parts As String()) As String
        Return Invoke(parts)
    End Function

    Friend Shared Function Run(ByVal parts As String()) As String
        Return Invoke(parts)
    End Function
End Class
End Namespace
