Namespace Global.Support
Friend NotInheritable Class DoubleDefaultSetter
    ''' <summary>
    ''' Sets the smallest value the number column takes (MinValue).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn, ByVal value As Double)
        column.MinValue = value
    End Sub

    Friend Shared Sub Run(ByVal column As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn, ByVal value As Double)
        Invoke(column, value)
    End Sub
End Class
End Namespace
