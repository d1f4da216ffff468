Namespace Global.Support
Friend NotInheritable Class ButtonColumnFactory
    ''' <summary>
    ''' A new column of buttons.
    ''' </summary>
    Friend Shared Function Create() As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
        Return New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
    End Function
End Class
End Namespace
