Namespace Global.Support
Friend NotInheritable Class OnyxHolder
    ''' <summary>
    ''' Sets the cell style's Font.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal font As Font)
        style.Font = font
    End Sub

    Friend Shared Sub Apply(ByVal style As DataGridViewCellStyle, ByVal font As Font)
        Invoke(style, font)
    End Sub

    Friend Shared Sub Run(ByVal style As DataGridViewCellStyle, ByVal font As Font)
        Invoke(style, font)
    End Sub
End Class
End Namespace
