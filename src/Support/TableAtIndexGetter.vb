Namespace Global.Support
Friend NotInheritable Class TableAtIndexGetter
    ''' <summary>
    ''' The table at the position.
    ''' </summary>
    Friend Shared Function Invoke(ByVal tables As DataTableCollection, ByVal index As Integer) As DataTable
        Return tables(index)
    End Function
End Class
End Namespace
