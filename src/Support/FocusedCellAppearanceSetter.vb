Namespace Global.Support
Friend NotInheritable Class FocusedCellAppearanceSetter
    ''' <summary>
    ''' Sets whether the focused cell gets its own appearance.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsSelection, ByVal value As Boolean)
        options.EnableAppearanceFocusedCell = value
    End Sub
End Class
End Namespace
