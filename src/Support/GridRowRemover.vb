Namespace Global.Support
Friend NotInheritable Class GridRowRemover
    ''' <summary>
    ''' Removes the row from the collection.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal rows As DataGridViewRowCollection, ByVal row As DataGridViewRow)
        rows.Remove(row)
    End Sub
End Class
End Namespace
