Namespace Global.Support
Friend NotInheritable Class FirstColumnStyleGetter
    ''' <summary>
    ''' The style of the first column of the table layout (its ColumnStyles(0)).
    ''' </summary>
    Friend Shared Function Invoke(ByVal table As TableLayoutPanel) As ColumnStyle
        Return table.ColumnStyles(0)
    End Function
End Class
End Namespace
