Namespace Global.Support
Friend NotInheritable Class DataSetFactory
    ''' <summary>
    ''' A new, empty data set.
    ''' </summary>
    Friend Shared Function Invoke() As DataSet
        Return New DataSet()
    End Function
End Class
End Namespace
