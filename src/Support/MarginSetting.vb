Namespace Global.Support
Friend NotInheritable Class MarginSetting
    ''' <summary>
    ''' The column's DefaultCellStyle, the style of its cells.
    ''' </summary>
    Friend Shared Function Invoke(ByVal column As DataGridViewColumn) As DataGridViewCellStyle
        Return column.DefaultCellStyle
    End Function

    Friend Shared Function Run(ByVal column As DataGridViewColumn) As DataGridViewCellStyle
        Return Invoke(column)
    End Function
End Class
End Namespace
