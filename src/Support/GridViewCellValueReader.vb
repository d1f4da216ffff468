Namespace Global.Support
Friend NotInheritable Class GridViewCellValueReader
    ''' <summary>
    ''' The value of the field in the row with the given handle.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandle As Integer, ByVal fieldName As String) As Object
        Return view.GetRowCellValue(rowHandle, fieldName)
    End Function
End Class
End Namespace
