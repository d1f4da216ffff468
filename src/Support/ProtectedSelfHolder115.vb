Namespace Global.Support
Friend NotInheritable Class ProtectedSelfHolder115
    ''' <summary>
    ''' The handles of the view's selected rows.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As Integer()
        Return view.GetSelectedRows()
    End Function

    Friend Shared Function Run(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As Integer()
        Return Invoke(view)
    End Function
End Class
End Namespace
