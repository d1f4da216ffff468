Namespace Global.Support
Friend NotInheritable Class FontFactory
    ''' <summary>
    ''' A font of the family, size and style.
    ''' </summary>
    Friend Shared Function Invoke(ByVal family As String, ByVal size As Single, ByVal style As FontStyle) As Font
        ' The size is in points and must be greater than zero, or the constructor throws. A family
        ' name that is not installed is replaced by a default family instead of failing. The
        ' caller owns the returned font and should dispose of it once no control uses it.
        Return New Font(family, size, style)
    End Function

    ''' <summary>
    ''' Apply, [Call], Create, Execute and Run each forward unchanged to Invoke and return the same
    ''' new font.
    ''' </summary>
    Friend Shared Function Apply(ByVal family As String, ByVal size As Single, ByVal style As FontStyle) As Font
        Return Invoke(family, size, style)
    End Function

    Friend Shared Function [Call](ByVal family As String, ByVal size As Single, ByVal style As FontStyle) As Font
        Return Invoke(family, size, style)
    End Function

    Friend Shared Function Create(ByVal family As String, ByVal size As Single, ByVal style As FontStyle) As Font
        Return Invoke(family, size, style)
    End Function

    Friend Shared Function Execute(ByVal family As String, ByVal size As Single, ByVal style As FontStyle) As Font
        Return Invoke(family, size, style)
    End Function

    Friend Shared Function Run(ByVal family As String, ByVal size As Single, ByVal style As FontStyle) As Font
        Return Invoke(family, size, style)
    End Function
End Class
End Namespace
