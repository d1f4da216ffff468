Namespace Global.Support
Friend NotInheritable Class CommentHolder
    ''' <summary>
    ''' The table's rows.
    ''' </summary>
    Friend Shared Function Invoke(ByVal table As DataTable) As DataRowCollection
        ' The collection is the table's own, so rows added or removed through it change the table.
        Return table.Rows
    End Function

    ''' <summary>
    ''' Apply, Execute and Run pass straight to Invoke and return the same collection.
    ''' </summary>
    Friend Shared Function Apply(ByVal table As DataTable) As DataRowCollection
        Return Invoke(table)
    End Function

    Friend Shared Function Execute(ByVal table As DataTable) As DataRowCollection
        Return Invoke(table)
    End Function

    Friend Shared Function Run(ByVal table As DataTable) As DataRowCollection
        Return Invoke(table)
    End Function
End Class
End Namespace
