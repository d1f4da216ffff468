Namespace Global.Support
Friend NotInheritable Class HeaderAppearanceGetter
    ''' <summary>
    ''' The appearance of the column's header.
    ''' </summary>
    Friend Shared Function Invoke(ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As DevExpress.Utils.AppearanceObject
        Return column.AppearanceHeader
    End Function
End Class
End Namespace
