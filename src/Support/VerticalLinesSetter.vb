Namespace Global.Support
Friend NotInheritable Class VerticalLinesSetter
    ''' <summary>
    ''' Sets whether vertical lines are drawn between columns.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsView, ByVal value As DevExpress.Utils.DefaultBoolean)
        options.ShowVerticalLines = value
    End Sub
End Class
End Namespace
