Namespace Global.Support
Friend NotInheritable Class CellStyleFontSetter
    ''' <summary>
    ''' Sets the cell style's Font.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal font As Font)
        style.Font = font
    End Sub
End Class
End Namespace
