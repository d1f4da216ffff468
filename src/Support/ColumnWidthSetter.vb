Namespace Global.Support
Friend NotInheritable Class ColumnWidthSetter
    ''' <summary>
    ''' Sets the column's Width in pixels.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewColumn, ByVal width As Integer)
        column.Width = width
    End Sub
End Class
End Namespace
