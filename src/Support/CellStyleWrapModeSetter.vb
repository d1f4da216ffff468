Namespace Global.Support
Friend NotInheritable Class CellStyleWrapModeSetter
    ''' <summary>
    ''' Sets the cell style's WrapMode.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal mode As DataGridViewTriState)
        style.WrapMode = mode
    End Sub
End Class
End Namespace
