Namespace Global.Support
Friend NotInheritable Class DoubleColumnMaxValueSetter
    ''' <summary>
    ''' Sets the largest value the number column takes (MaxValue).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn, ByVal value As Double)
        column.MaxValue = value
    End Sub
End Class
End Namespace
