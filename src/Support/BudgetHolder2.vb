Namespace Global.Support
Friend NotInheritable Class BudgetHolder2
    ''' <summary>
    ''' The first value less the second (a line amount less its discount).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object, ByVal less As Object) As Object
        Return value - less
    End Function

    Friend Shared Function [Call](ByVal value As Object, ByVal less As Object) As Object
        Return Invoke(value, less)
    End Function

    Friend Shared Function Execute(ByVal value As Object, ByVal less As Object) As Object
        Return Invoke(value, less)
    End Function
End Class
End Namespace
