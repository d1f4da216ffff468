Namespace Global.Support
Friend NotInheritable Class GridColumnsClearer
    ''' <summary>
    ''' Removes every column from the collection (Clear).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal columns As DataGridViewColumnCollection)
        columns.Clear()
    End Sub
End Class
End Namespace
