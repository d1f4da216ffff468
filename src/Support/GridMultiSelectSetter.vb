Namespace Global.Support
Friend NotInheritable Class GridMultiSelectSetter
    ''' <summary>
    ''' Sets how several rows are selected (rows, cells or check boxes).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsSelection, ByVal mode As DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode)
        options.MultiSelectMode = mode
    End Sub
End Class
End Namespace
