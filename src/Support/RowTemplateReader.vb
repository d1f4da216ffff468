Namespace Global.Support
Friend NotInheritable Class RowTemplateReader
    ''' <summary>
    ''' The grid's RowTemplate, the row that new rows copy.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewRow
        Return grid.RowTemplate
    End Function
End Class
End Namespace
