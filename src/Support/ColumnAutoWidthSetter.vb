Namespace Global.Support
Friend NotInheritable Class ColumnAutoWidthSetter
    ''' <summary>
    ''' Sets whether the columns share the view's width.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsView, ByVal value As Boolean)
        options.ColumnAutoWidth = value
    End Sub
End Class
End Namespace
