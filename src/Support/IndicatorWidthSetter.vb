Namespace Global.Support
Friend NotInheritable Class IndicatorWidthSetter
    ''' <summary>
    ''' Sets the width of the view's row indicator column.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal width As Integer)
        view.IndicatorWidth = width
    End Sub
End Class
End Namespace
