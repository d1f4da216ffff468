Namespace Global.Support
Friend NotInheritable Class ButtonGroup
    ''' <summary>
    ''' Sets the largest value the number column takes (MaxValue).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn, ByVal value As Double)
        column.MaxValue = value
    End Sub

    Friend Shared Sub Run(ByVal column As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn, ByVal value As Double)
        Invoke(column, value)
    End Sub
End Class
End Namespace
