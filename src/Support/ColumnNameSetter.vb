Namespace Global.Support
Friend NotInheritable Class ColumnNameSetter
    ''' <summary>
    ''' Sets the column's Name, the key it is found by.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewColumn, ByVal name As String)
        column.Name = name
    End Sub
End Class
End Namespace
