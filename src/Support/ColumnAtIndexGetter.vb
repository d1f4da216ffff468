Namespace Global.Support
Friend NotInheritable Class ColumnAtIndexGetter
    ''' <summary>
    ''' The column at the given index.
    ''' </summary>
    Friend Shared Function Invoke(ByVal columns As DataGridViewColumnCollection, ByVal index As Integer) As DataGridViewColumn
        Return columns(index)
    End Function
End Class
End Namespace
