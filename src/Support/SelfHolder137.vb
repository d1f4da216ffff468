Namespace Global.Support
Friend NotInheritable Class SelfHolder137
    ''' <summary>
    ''' A new, empty table.
    ''' </summary>
    Friend Shared Function Invoke() As DataTable
        Return New DataTable()
    End Function

    Friend Shared Function [Call]() As DataTable
        Return Invoke()
    End Function
End Class
End Namespace
