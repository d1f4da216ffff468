Namespace Global.Support
Friend NotInheritable Class DataTableFactory
    ''' <summary>
    ''' A new, empty table.
    ''' </summary>
    Friend Shared Function Invoke() As DataTable
        Return New DataTable()
    End Function
End Class
End Namespace
