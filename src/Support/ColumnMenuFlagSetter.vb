Namespace Global.Support
Friend NotInheritable Class ColumnMenuFlagSetter
    ''' <summary>
    ''' Sets whether the column headers have a context menu.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsMenu, ByVal value As Boolean)
        options.EnableColumnMenu = value
    End Sub
End Class
End Namespace
