Namespace Global.Support
Friend NotInheritable Class HorizontalLinesSetter
    ''' <summary>
    ''' Sets whether horizontal lines are drawn between rows.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsView, ByVal value As DevExpress.Utils.DefaultBoolean)
        options.ShowHorizontalLines = value
    End Sub
End Class
End Namespace
