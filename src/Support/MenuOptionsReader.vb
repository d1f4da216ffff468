Namespace Global.Support
''' <summary>
''' Returns the view's own menu options, so settings changed through it apply directly to that view.
''' </summary>
Friend NotInheritable Class MenuOptionsReader
    ''' <summary>
    ''' The view's menu options.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As DevExpress.XtraGrid.Views.Grid.GridOptionsMenu
        Return view.OptionsMenu
    End Function
End Class
End Namespace
