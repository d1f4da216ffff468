Namespace Global.Support
Friend NotInheritable Class HeaderCellStyleGetter
    ''' <summary>
    ''' The header cell's Style.
    ''' </summary>
    Friend Shared Function Invoke(ByVal cell As DataGridViewColumnHeaderCell) As DataGridViewCellStyle
        Return cell.Style
    End Function
End Class
End Namespace
