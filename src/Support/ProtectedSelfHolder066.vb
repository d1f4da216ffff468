Namespace Global.Support
Friend NotInheritable Class ProtectedSelfHolder066
    ''' <summary>
    ''' The header cell's Style.
    ''' </summary>
    Friend Shared Function Invoke(ByVal cell As DataGridViewColumnHeaderCell) As DataGridViewCellStyle
        Return cell.Style
    End Function

    Friend Shared Function Run(ByVal cell As DataGridViewColumnHeaderCell) As DataGridViewCellStyle
        Return Invoke(cell)
    End Function
End Class
End Namespace
