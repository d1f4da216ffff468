Namespace Global.Support
Friend NotInheritable Class IntegerColumnMinimumSetter
    ''' <summary>
    ''' Sets the smallest value the whole-number column takes (MinValue).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn, ByVal value As Integer)
        column.MinValue = value
    End Sub
End Class
End Namespace
