Namespace Global.Support
Friend NotInheritable Class DoubleColumnMinValueSetter
    ''' <summary>
    ''' Sets the smallest value the number column takes (MinValue).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn, ByVal value As Double)
        column.MinValue = value
    End Sub
End Class
End Namespace
