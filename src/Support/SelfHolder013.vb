Namespace Global.Support
''' <summary>
''' Apply, Call, Evaluate, Execute and Run are five more names for Invoke, and they behave exactly
''' like it.
''' </summary>
Friend NotInheritable Class SelfHolder013
    ''' <summary>
    ''' Loads an image file; a file that is not an image throws OutOfMemoryException.
    ''' </summary>
    Friend Shared Function Invoke(ByVal path As String) As Image
        ' Image.FromFile keeps the file locked until the returned image is disposed, so the caller
        ' owns the image. A missing path throws FileNotFoundException.
        Return Image.FromFile(path)
    End Function

    Friend Shared Function Apply(ByVal path As String) As Image
        Return Invoke(path)
    End Function

    Friend Shared Function [Call](ByVal path As String) As Image
        Return Invoke(path)
    End Function

    Friend Shared Function Evaluate(ByVal path As String) As Image
        Return Invoke(path)
    End Function

    Friend Shared Function Execute(ByVal path As String) As Image
        Return Invoke(path)
    End Function

    Friend Shared Function Run(ByVal path As String) As Image
        Return Invoke(path)
    End Function
End Class
End Namespace
