Namespace Global.Support
Friend NotInheritable Class IntegerColumnIncrementSetter
    ''' <summary>
    ''' Sets the step of the whole-number column's up/down buttons (Increment).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn, ByVal value As Integer)
        column.Increment = value
    End Sub
End Class
End Namespace
