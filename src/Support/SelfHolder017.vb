Namespace Global.Support
Friend NotInheritable Class SelfHolder017
    ''' <summary>
    ''' A new, empty data set.
    ''' </summary>
    Friend Shared Function Invoke() As DataSet
        Return New DataSet()
    End Function

    Friend Shared Function Execute() As DataSet
        Return Invoke()
    End Function

    Friend Shared Function InvokeStatic() As DataSet
        Return Invoke()
    End Function
End Class
End Namespace
