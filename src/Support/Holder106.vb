Namespace Global.Support
Friend NotInheritable Class Holder106
    ''' <summary>
    ''' Sets the column's Width in pixels.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewColumn, ByVal width As Integer)
        column.Width = width
    End Sub

    Friend Shared Sub Run(ByVal column As DataGridViewColumn, ByVal width As Integer)
        Invoke(column, width)
    End Sub
End Class
End Namespace
