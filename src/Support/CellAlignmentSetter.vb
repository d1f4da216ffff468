Namespace Global.Support
Friend NotInheritable Class CellAlignmentSetter
    ''' <summary>
    ''' Sets the cell style's Alignment.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As DataGridViewCellStyle, ByVal alignment As DataGridViewContentAlignment)
        style.Alignment = alignment
    End Sub
End Class
End Namespace
