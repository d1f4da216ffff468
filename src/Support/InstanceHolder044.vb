Namespace Global.Support
Friend NotInheritable Class InstanceHolder044
    ''' <summary>
    ''' Sets the cell style's Alignment.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal alignment As DataGridViewContentAlignment)
        style.Alignment = alignment
    End Sub

    Friend Shared Sub Run(ByVal style As DataGridViewCellStyle, ByVal alignment As DataGridViewContentAlignment)
        Invoke(style, alignment)
    End Sub
End Class
End Namespace
