Namespace Global.Support
Friend NotInheritable Class BoxedValueCopier
    ''' <summary>
    ''' The value itself, boxed value types copied (as Object assignment does).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Object
        Return System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value)
    End Function
End Class
End Namespace
