Namespace Global.Support
Friend NotInheritable Class RowAutoHeightSetter
    ''' <summary>
    ''' Sets whether row heights follow their content.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsView, ByVal value As Boolean)
        options.RowAutoHeight = value
    End Sub
End Class
End Namespace
