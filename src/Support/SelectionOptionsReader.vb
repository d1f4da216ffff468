Namespace Global.Support
Friend NotInheritable Class SelectionOptionsReader
    ''' <summary>
    ''' The view's selection options.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As DevExpress.XtraGrid.Views.Grid.GridOptionsSelection
        ' OptionsSelection is the view's own options object, so RowMultiSelectOptionSetter changes
        ' the view through what this returns.
        Return view.OptionsSelection
    End Function
End Class
End Namespace
