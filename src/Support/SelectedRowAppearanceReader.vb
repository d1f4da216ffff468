Namespace Global.Support
Friend NotInheritable Class SelectedRowAppearanceReader
    ''' <summary>
    ''' The appearance of the selected rows.
    ''' </summary>
    Friend Shared Function Invoke(ByVal appearances As DevExpress.XtraGrid.Views.Grid.GridViewAppearances) As DevExpress.Utils.AppearanceObject
        Return appearances.SelectedRow
    End Function
End Class
End Namespace
