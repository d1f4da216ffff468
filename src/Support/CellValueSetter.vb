Namespace Global.Support
Friend NotInheritable Class CellValueSetter
    ''' <summary>
    ''' Sets the cell's Value.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal cell As DataGridViewCell, ByVal value As Object)
        cell.Value = value
    End Sub
End Class
End Namespace
