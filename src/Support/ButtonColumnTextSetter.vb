Namespace Global.Support
Friend NotInheritable Class ButtonColumnTextSetter
    ''' <summary>
    ''' Sets the text that the button column's buttons show (Text).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewButtonColumn, ByVal text As String)
        column.Text = text
    End Sub
End Class
End Namespace
