Namespace Global.Support
Friend NotInheritable Class InstanceHolder070
    ''' <summary>
    ''' The value as a date (CDate).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Date
        Return CDate(value)
    End Function

    Friend Shared Function Apply(ByVal value As Object) As Date
        Return Invoke(value)
    End Function

    Friend Shared Function [Call](ByVal value As Object) As Date
        Return Invoke(value)
    End Function

    Friend Shared Function Execute(ByVal value As Object) As Date
        Return Invoke(value)
    End Function

    Friend Shared Function Run(ByVal value As Object) As Date
        Return Invoke(value)
    End Function
End Class
End Namespace
