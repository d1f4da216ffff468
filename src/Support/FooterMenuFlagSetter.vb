Namespace Global.Support
Friend NotInheritable Class FooterMenuFlagSetter
    ''' <summary>
    ''' Sets whether the footer has a context menu.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsMenu, ByVal value As Boolean)
        options.EnableFooterMenu = value
    End Sub
End Class
End Namespace
