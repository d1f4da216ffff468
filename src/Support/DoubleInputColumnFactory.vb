Namespace Global.Support
Friend NotInheritable Class DoubleInputColumnFactory
    ''' <summary>
    ''' A new column of numbers with decimals.
    ''' </summary>
    Friend Shared Function Create() As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
        Return New DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn()
    End Function
End Class
End Namespace
