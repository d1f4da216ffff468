Namespace Global.Support
Friend NotInheritable Class SelectionForeColorSetter
    ''' <summary>
    ''' Sets the cell style's SelectionForeColor.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal color As Color)
        style.SelectionForeColor = color
    End Sub
End Class
End Namespace
