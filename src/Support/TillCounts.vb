Namespace Global.Support
Friend NotInheritable Class TillCounts
    ''' <summary>
    ''' Sets the column's HeaderText.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewColumn, ByVal text As String)
        column.HeaderText = text
    End Sub

    Friend Shared Sub Run(ByVal column As DataGridViewColumn, ByVal text As String)
        Invoke(column, text)
    End Sub
End Class
End Namespace
