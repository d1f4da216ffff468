Namespace Global.Support
Friend NotInheritable Class InstanceHolder036
    ''' <summary>
    ''' The key's character code as a whole number (the code from the key press, unchanged).
    ''' </summary>
    Friend Shared Function Invoke(ByVal code As Integer) As Integer
        Return code
    End Function

    Friend Shared Function Apply(ByVal code As Integer) As Integer
        Return Invoke(code)
    End Function

    Friend Shared Function Execute(ByVal code As Integer) As Integer
        Return Invoke(code)
    End Function

    Friend Shared Function InvokeShared(ByVal code As Integer) As Integer
        Return Invoke(code)
    End Function

    Friend Shared Function Run(ByVal code As Integer) As Integer
        Return Invoke(code)
    End Function
End Class
End Namespace
