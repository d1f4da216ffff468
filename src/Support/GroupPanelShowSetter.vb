Namespace Global.Support
Friend NotInheritable Class GroupPanelShowSetter
    ''' <summary>
    ''' Sets whether the view shows its group panel.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsView, ByVal value As Boolean)
        options.ShowGroupPanel = value
    End Sub
End Class
End Namespace
