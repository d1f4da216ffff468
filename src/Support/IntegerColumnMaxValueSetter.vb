Namespace Global.Support
Friend NotInheritable Class IntegerColumnMaxValueSetter
    ''' <summary>
    ''' Sets the largest value the whole-number column takes (MaxValue).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn, ByVal value As Integer)
        column.MaxValue = value
    End Sub
End Class
End Namespace
