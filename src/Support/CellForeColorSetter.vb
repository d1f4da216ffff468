Namespace Global.Support
Friend NotInheritable Class CellForeColorSetter
    ''' <summary>
    ''' Sets the cell style's ForeColor.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal color As Color)
        style.ForeColor = color
    End Sub
End Class
End Namespace
