Namespace Global.Support
Friend NotInheritable Class FooterVisibilitySetter
    ''' <summary>
    ''' Sets whether the view shows its footer.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsView, ByVal value As Boolean)
        options.ShowFooter = value
    End Sub
End Class
End Namespace
