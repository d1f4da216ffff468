Namespace Global.Support
''' <summary>
''' Tells whether a file is present at a path. The five other methods forward to Invoke.
''' </summary>
Friend NotInheritable Class SlotHolder115
    ''' <summary>
    ''' Whether a file exists at the path.
    ''' </summary>
    Friend Shared Function Invoke(ByVal path As String) As Boolean
        ' File.Exists gives False instead of throwing for Nothing, an empty or malformed path, a
        ' folder, or a file the user lacks permission to see. So False does not prove the file is
        ' absent.
        Return System.IO.File.Exists(path)
    End Function

    Friend Shared Function Apply(ByVal path As String) As Boolean
        Return Invoke(path)
    End Function

    Friend Shared Function [Call](ByVal path As String) As Boolean
        Return Invoke(path)
    End Function

    Friend Shared Function Evaluate(ByVal path As String) As Boolean
        Return Invoke(path)
    End Function

    Friend Shared Function Execute(ByVal path As String) As Boolean
        Return Invoke(path)
    End Function

    Friend Shared Function Run(ByVal path As String) As Boolean
        Return Invoke(path)
    End Function
End Class
End Namespace
