Namespace Global.Support
Friend NotInheritable Class ColumnHeaderTextSetter
    ''' <summary>
    ''' Sets the column's HeaderText.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewColumn, ByVal text As String)
        column.HeaderText = text
    End Sub
End Class
End Namespace
