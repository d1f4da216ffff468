Namespace Global.Support
Friend NotInheritable Class Holder078
    ''' <summary>
    ''' Sets the cell style's WrapMode.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal mode As DataGridViewTriState)
        style.WrapMode = mode
    End Sub

    Friend Shared Sub Run(ByVal style As DataGridViewCellStyle, ByVal mode As DataGridViewTriState)
        Invoke(style, mode)
    End Sub
End Class
End Namespace
