Namespace Global.Support
''' <summary>
''' Builds a new Font from a family name and a size. Apply, Call, Create, Evaluate, Execute and Run
''' each pass their arguments straight to Invoke, so all seven give the same font.
''' </summary>
Friend NotInheritable Class SharedHolder015
    ''' <summary>
    ''' A font of the family and size.
    ''' </summary>
    Friend Shared Function Invoke(ByVal family As String, ByVal size As Single) As Font
        ' The size is in points, the constructor's default unit, so 9 gives a 9-point font. A size
        ' of zero or less throws ArgumentException, and each call returns a new Font that the
        ' caller must dispose.
        Return New Font(family, size)
    End Function

    Friend Shared Function Apply(ByVal family As String, ByVal size As Single) As Font
        Return Invoke(family, size)
    End Function

    Friend Shared Function [Call](ByVal family As String, ByVal size As Single) As Font
        Return Invoke(family, size)
    End Function

    Friend Shared Function Create(ByVal family As String, ByVal size As Single) As Font
        Return Invoke(family, size)
    End Function

    Friend Shared Function Evaluate(ByVal family As String, ByVal size As Single) As Font
        Return Invoke(family, size)
    End Function

    Friend Shared Function Execute(ByVal family As String, ByVal size As Single) As Font
        Return Invoke(family, size)
    End Function

    Friend Shared Function Run(ByVal family As String, ByVal size As Single) As Font
        Return Invoke(family, size)
    End Function
End Class
End Namespace
