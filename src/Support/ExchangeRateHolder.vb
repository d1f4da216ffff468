Namespace Global.Support
Friend NotInheritable Class ExchangeRateHolder
    ''' <summary>
    ''' Sets the step of the whole-number column's up/down buttons (Increment).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn, ByVal value As Integer)
        column.Increment = value
    End Sub

    Friend Shared Sub Run(ByVal column As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn, ByVal value As Integer)
        Invoke(column, value)
    End Sub
End Class
End Namespace
