Namespace Global.Support
Friend NotInheritable Class IntegerInputColumnFactory
    ''' <summary>
    ''' A new column of whole numbers.
    ''' </summary>
    Friend Shared Function Create() As DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn
        Return New DevComponents.DotNetBar.Controls.DataGridViewIntegerInputColumn()
    End Function
End Class
End Namespace
