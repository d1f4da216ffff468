Namespace Global.Support
Friend NotInheritable Class TextBoxColumnFactory
    ''' <summary>
    ''' A new column of text cells.
    ''' </summary>
    Friend Shared Function Create() As DataGridViewTextBoxColumn
        Return New DataGridViewTextBoxColumn()
    End Function
End Class
End Namespace
