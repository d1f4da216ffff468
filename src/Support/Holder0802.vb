Namespace Global.Support
Friend NotInheritable Class Holder0802
    ''' <summary>
    ''' The text as a Boolean.
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Boolean
        Return CBool(text)
    End Function

    Friend Shared Function Execute(ByVal text As String) As Boolean
        Return Invoke(text)
    End Function

    Friend Shared Function InvokeStatic(ByVal text As String) As Boolean
        Return Invoke(text)
    End Function

    Friend Shared Function Run(ByVal text As String) As Boolean
        Return Invoke(text)
    End Function
End Class
End Namespace
