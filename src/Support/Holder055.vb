Namespace Global.Support
Friend NotInheritable Class Holder055
    ''' <summary>
    ''' Sets when group footers are shown.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsView, ByVal mode As DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        options.GroupFooterShowMode = mode
    End Sub

    Friend Shared Sub Run(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsView, ByVal mode As DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        Invoke(options, mode)
    End Sub
End Class
End Namespace
