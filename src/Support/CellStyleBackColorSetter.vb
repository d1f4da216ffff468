Namespace Global.Support
Friend NotInheritable Class CellStyleBackColorSetter
    ''' <summary>
    ''' Sets the cell style's BackColor.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal color As Color)
        style.BackColor = color
    End Sub
End Class
End Namespace
