Namespace Global.Support
Friend NotInheritable Class HeaderVisualStylesSetter
    ''' <summary>
    ''' Sets whether the grid's headers take the visual styles of the theme (EnableHeadersVisualStyles).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.EnableHeadersVisualStyles = value
    End Sub
End Class
End Namespace
