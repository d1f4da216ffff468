Namespace Global.Support
Friend NotInheritable Class OpeningBalance
    ''' <summary>
    ''' Sets whether the column is ReadOnly.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewColumn, ByVal value As Boolean)
        column.ReadOnly = value
    End Sub

    Friend Shared Sub Run(ByVal column As DataGridViewColumn, ByVal value As Boolean)
        Invoke(column, value)
    End Sub
End Class
End Namespace
