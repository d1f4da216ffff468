Namespace Global.Support
''' <summary>
''' Turns a value into text with CStr. The four other methods forward to Invoke.
''' </summary>
Friend NotInheritable Class SlotHolder009
    ''' <summary>
    ''' The value as text.
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As String
        ' A Nothing value comes back as Nothing rather than "", and True becomes "True".
        ' DBNull.Value throws InvalidCastException, so database fields need a check first.
        Return CStr(value)
    End Function

    Friend Shared Function Apply(ByVal value As Object) As String
        Return Invoke(value)
    End Function

    Friend Shared Function [Call](ByVal value As Object) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Execute(ByVal value As Object) As String
        Return Invoke(value)
    End Function

    Friend Shared Function Run(ByVal value As Object) As String
        Return Invoke(value)
    End Function
End Class
End Namespace
