Namespace Global.Support
Friend NotInheritable Class Holder1272
    ''' <summary>
    ''' Sets the cell style's BackColor.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal color As Color)
        style.BackColor = color
    End Sub

    Friend Shared Sub Run(ByVal style As DataGridViewCellStyle, ByVal color As Color)
        Invoke(style, color)
    End Sub
End Class
End Namespace
