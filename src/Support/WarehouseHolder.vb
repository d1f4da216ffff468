Namespace Global.Support
Friend NotInheritable Class WarehouseHolder
    ''' <summary>
    ''' The table at the position.
    ''' </summary>
    Friend Shared Function Invoke(ByVal tables As DataTableCollection, ByVal index As Integer) As DataTable
        Return tables(index)
    End Function

    Friend Shared Function Run(ByVal tables As DataTableCollection, ByVal index As Integer) As DataTable
        Return Invoke(tables, index)
    End Function
End Class
End Namespace
