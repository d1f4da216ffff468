Namespace Global.Support
''' <summary>
''' VerticalLinesSetter changes the options object this returns, which sets how the view draws its
''' grid lines.
''' </summary>
Friend NotInheritable Class ViewOptionsReader
    ''' <summary>
    ''' The view's display options.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As DevExpress.XtraGrid.Views.Grid.GridOptionsView
        Return view.OptionsView
    End Function
End Class
End Namespace
