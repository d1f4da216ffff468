Namespace Global.Support
Friend NotInheritable Class FocusRectStyleSetter
    ''' <summary>
    ''' Sets how the view draws the focus.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal style As DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        view.FocusRectStyle = style
    End Sub
End Class
End Namespace
