Namespace Global.Support
Friend NotInheritable Class RowMultiSelectOptionSetter
    ''' <summary>
    ''' Sets whether more than one row can be selected.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsSelection, ByVal value As Boolean)
        options.MultiSelect = value
    End Sub
End Class
End Namespace
