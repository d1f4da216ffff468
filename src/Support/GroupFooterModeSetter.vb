Namespace Global.Support
Friend NotInheritable Class GroupFooterModeSetter
    ''' <summary>
    ''' Sets when group footers are shown.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsView, ByVal mode As DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        options.GroupFooterShowMode = mode
    End Sub
End Class
End Namespace
