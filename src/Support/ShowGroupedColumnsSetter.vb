Namespace Global.Support
Friend NotInheritable Class ShowGroupedColumnsSetter
    ''' <summary>
    ''' Sets whether the columns the view groups by still show as columns.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsView, ByVal value As Boolean)
        options.ShowGroupedColumns = value
    End Sub
End Class
End Namespace
