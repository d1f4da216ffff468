Namespace Global.Support
Friend NotInheritable Class StockTransfers
    ''' <summary>
    ''' The product of the two values (quantity times price, amount times rate).
    ''' </summary>
    Friend Shared Function Invoke(ByVal first As Object, ByVal second As Object) As Object
        Return first * second
    End Function

    Friend Shared Function [Call](ByVal first As Object, ByVal second As Object) As Object
        Return Invoke(first, second)
    End Function

    Friend Shared Function Execute(ByVal first As Object, ByVal second As Object) As Object
        Return Invoke(first, second)
    End Function
End Class
End Namespace
