Namespace Global.Support
Friend NotInheritable Class RowIndicatorFlagSetter
    ''' <summary>
    ''' Sets whether the view shows its row indicator.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsView, ByVal value As Boolean)
        options.ShowIndicator = value
    End Sub
End Class
End Namespace
