Namespace Global.Support
Friend NotInheritable Class GridViewRowDeleter
    ''' <summary>
    ''' Removes the row with the given handle from the view.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandle As Integer)
        view.DeleteRow(rowHandle)
    End Sub
End Class
End Namespace
