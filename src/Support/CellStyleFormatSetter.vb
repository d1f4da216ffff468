Namespace Global.Support
Friend NotInheritable Class CellStyleFormatSetter
    ''' <summary>
    ''' Sets the cell style's display Format.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal format As String)
        style.Format = format
    End Sub
End Class
End Namespace
