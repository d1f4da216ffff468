Namespace Global.Support
Friend NotInheritable Class Holder001
    ''' <summary>
    ''' Sets the text that the button column's buttons show (Text).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewButtonColumn, ByVal text As String)
        column.Text = text
    End Sub

    Friend Shared Sub Run(ByVal column As DataGridViewButtonColumn, ByVal text As String)
        Invoke(column, text)
    End Sub
End Class
End Namespace
